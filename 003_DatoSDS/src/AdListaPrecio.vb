' Reads and updates price-list and system-parameter data by calling stored procedures through
' AccesoDatos. Each method creates its own AccesoDatos, adds named input parameters, runs one
' procedure and, for queries, walks the returned IDataReader row by row, copying named columns
' into ListaPrecio, Parametro or ValorParametro objects. Update methods serialize an XElement to a
' string and pass it as a single parameter. Every failure is logged through
' Utilidad.Excepcion.Excepcion and rethrown as an ApplicationException. The parameter queries call
' ObtenerValoresPermitidos once per row while the outer rows are still being read.
Imports EntidadNegocio.SDS
Imports EntidadNegocio.General
Imports Dato.Conexion
Imports System.Data
Imports EntidadNegocio.RALBETO
Imports System.Xml.Linq

''' <summary>
''' The class has no fields and each method builds a fresh AccesoDatos, so calls share no state and
''' need no particular order.
''' </summary>
Public Class AdListaPrecio
    ''' <summary>
    ''' A zero in any of the three filters is sent as DBNull instead of 0; how a null filter narrows
    ''' the rows is up to USP_CONLISTAPRECIO.
    ''' </summary>
    Public Function ObtenerListaPrecio(ByVal _idtipo As Integer, ByVal _idFabricante As Integer, ByVal _idCategoria As Integer) As List(Of ListaPrecio)
        Dim lista As List(Of ListaPrecio)

        Dim Resultado As System.Data.IDataReader = Nothing
        Dim Proceso As New AccesoDatos
        Try
            ' For example, ObtenerListaPrecio(3, 0, 0) sends @ITIPO = 3, @IFABRICANTE = DBNull and
            ' @ICLASE = DBNull.
            If _idtipo = 0 Then
                Proceso.AgregarParametro("@ITIPO", DBNull.Value, ParameterDirection.Input)
            Else
                Proceso.AgregarParametro("@ITIPO", _idtipo, ParameterDirection.Input)
            End If

            If _idFabricante = 0 Then
                Proceso.AgregarParametro("@IFABRICANTE", DBNull.Value, ParameterDirection.Input)
            Else
                Proceso.AgregarParametro("@IFABRICANTE", _idFabricante, ParameterDirection.Input)
            End If

            If _idCategoria = 0 Then
                Proceso.AgregarParametro("@ICLASE", DBNull.Value, ParameterDirection.Input)
            Else
                Proceso.AgregarParametro("@ICLASE", _idCategoria, ParameterDirection.Input)
            End If

            Resultado = Proceso.EjecutarProcedimiento("USP_CONLISTAPRECIO")
            ' The list is created only after the procedure returns, so a query with no rows yields
            ' an empty list, never Nothing.
            lista = New List(Of ListaPrecio)

            While (Resultado.Read())
                Dim oListaPrecio As New ListaPrecio
                ' Columns are located by name on every row. The typed getters throw on DBNull, so
                ' a null in any of these columns fails the whole call through the Catch block
                ' below.
                oListaPrecio.Id = Resultado.GetInt32(Resultado.GetOrdinal("IPRODUCTO"))
                oListaPrecio.Precio = Resultado.GetDecimal(Resultado.GetOrdinal("NPRECIO"))
                oListaPrecio.PrecioDolar = Resultado.GetDecimal(Resultado.GetOrdinal("NPRECIODOLAR"))
                oListaPrecio.Costo = Resultado.GetDecimal(Resultado.GetOrdinal("NCOSTO"))
                oListaPrecio.CostoDolar = Resultado.GetDecimal(Resultado.GetOrdinal("NCOSTODOLAR"))
                oListaPrecio.Fecha = Resultado.GetDateTime(Resultado.GetOrdinal("DACTREG"))
                oListaPrecio.ProductoDescripcion = Resultado.GetString(Resultado.GetOrdinal("VDESCRIPCION"))
                oListaPrecio.IdTipoProducto = Resultado.GetInt32(Resultado.GetOrdinal("ITIPO"))
                oListaPrecio.IdFabricante = Resultado.GetInt32(Resultado.GetOrdinal("IFABRICANTE"))
                oListaPrecio.IdCategoria = Resultado.GetInt32(Resultado.GetOrdinal("ICLASE"))
                oListaPrecio.DescripcionTipoProducto = Resultado.GetString(Resultado.GetOrdinal("TIPOPRODUCTO"))
                oListaPrecio.DescripcionFabricante = Resultado.GetString(Resultado.GetOrdinal("FABRICANTE"))
                oListaPrecio.DescripcionCategoria = Resultado.GetString(Resultado.GetOrdinal("CATEGORIA"))
                oListaPrecio.RentProducto = Resultado.GetDecimal(Resultado.GetOrdinal("NRENTABILIDAD"))
                oListaPrecio.CostoProveedor = Resultado.GetDecimal(Resultado.GetOrdinal("NCOSTOP"))
                oListaPrecio.CostoPDolar = Resultado.GetDecimal(Resultado.GetOrdinal("NCOSTOPDOLAR"))
                oListaPrecio.PrecioNuevo = Resultado.GetDecimal(Resultado.GetOrdinal("NPRECIOS"))
                oListaPrecio.PrecioSugeridoD = Resultado.GetDecimal(Resultado.GetOrdinal("NPRECIOSD"))
                ' DOLARIZADO is read untyped and converted to Boolean by IIf, giving 1 for true
                ' and 0 for false. A DBNull here fails that conversion.
                oListaPrecio.ProductoDolarizado = IIf(Resultado.GetValue(Resultado.GetOrdinal("DOLARIZADO")), 1, 0)
                lista.Add(oListaPrecio)
            End While


        Catch ex As Exception
            ' ToString is not overridden in this class, so the logged source is the class's type
            ' name followed by the method name. The rethrown message joins the method name and the
            ' original message with no separator.
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString & ".ObtenerListaPrecio")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerListaPrecio" & ex.Message)

        End Try
        Return lista
    End Function
    ''' <summary>
    ''' The whole element, including its descendants, is serialized with ToString and sent as one
    ''' string parameter, and the procedure defines the XML layout it accepts. The method returns
    ''' True when the call completes. It never returns False, because every error is rethrown.
    ''' </summary>
    Public Function ActualizarListaPrecio(ByVal xElement As XElement) As Boolean
        Dim dProceso As New AccesoDatos

        Try
            dProceso.AgregarParametro("@LISTAPRECIO", xElement.ToString, ParameterDirection.Input)
            ' Any reader returned by the procedure is ignored here.
            dProceso.EjecutarProcedimiento("USP_ACT_LISTAPRECIOXML")
            Return True

        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString() & ".ActualizarListaPrecio")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarListaPrecio" & ex.Message)

        End Try

    End Function

    Public Function ObtenerListaPrecioProducto(ByVal _idProducto As Integer) As List(Of ListaPrecio)
        Dim lista As List(Of ListaPrecio)

        Dim Resultado As System.Data.IDataReader = Nothing
        Dim Proceso As New AccesoDatos


        Try
            Proceso.AgregarParametro("@IPRODUCTO", _idProducto, ParameterDirection.Input)

            Resultado = Proceso.EjecutarProcedimiento("USP_CONLISTAPRECIO")
            lista = New List(Of ListaPrecio)

            While (Resultado.Read())
                Dim oListaPrecio As New ListaPrecio
                oListaPrecio.Id = Resultado.GetInt32(Resultado.GetOrdinal("IPRODUCTO"))
                oListaPrecio.Precio = Resultado.GetDecimal(Resultado.GetOrdinal("NPRECIO"))
                oListaPrecio.Costo = Resultado.GetDecimal(Resultado.GetOrdinal("NCOSTO"))
                oListaPrecio.Fecha = Resultado.GetDateTime(Resultado.GetOrdinal("DACTREG"))
                oListaPrecio.ProductoDescripcion = Resultado.GetString(Resultado.GetOrdinal("VDESCRIPCION"))
                oListaPrecio.IdTipoProducto = Resultado.GetInt32(Resultado.GetOrdinal("ITIPO"))
                oListaPrecio.IdFabricante = Resultado.GetInt32(Resultado.GetOrdinal("IFABRICANTE"))
                oListaPrecio.IdCategoria = Resultado.GetInt32(Resultado.GetOrdinal("ICLASE"))
                oListaPrecio.DescripcionTipoProducto = Resultado.GetString(Resultado.GetOrdinal("TIPOPRODUCTO"))
                oListaPrecio.DescripcionFabricante = Resultado.GetString(Resultado.GetOrdinal("FABRICANTE"))
                oListaPrecio.DescripcionCategoria = Resultado.GetString(Resultado.GetOrdinal("CATEGORIA"))
                oListaPrecio.RentProducto = Resultado.GetDecimal(Resultado.GetOrdinal("NRENTABILIDAD"))
                oListaPrecio.CostoProveedor = Resultado.GetDecimal(Resultado.GetOrdinal("NCOSTOP"))
                oListaPrecio.PrecioDolar = Resultado.GetDecimal(Resultado.GetOrdinal("NPRECIODOLAR"))
                oListaPrecio.CostoDolar = Resultado.GetDecimal(Resultado.GetOrdinal("NCOSTODOLAR"))
                oListaPrecio.CostoPDolar = Resultado.GetDecimal(Resultado.GetOrdinal("NCOSTOPDOLAR"))
                oListaPrecio.PrecioNuevo = Resultado.GetDecimal(Resultado.GetOrdinal("NPRECIOS"))
                oListaPrecio.PrecioSugeridoD = Resultado.GetDecimal(Resultado.GetOrdinal("NPRECIOSD"))
                ' The detailed-product id must be non-null on every returned row, or GetInt32
                ' throws and the call fails.
                oListaPrecio.IProductoDet = Resultado.GetInt32(Resultado.GetOrdinal("IPRODUCTODETALLADO"))
                lista.Add(oListaPrecio)
            End While


        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString & ".ObtenerListaPrecioProducto")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerListaPrecioProducto" & ex.Message)

        End Try
        Return lista
    End Function

    ''' <summary>
    ''' Calls USP_CONPARAMETRO with no parameters and returns every row it produces. Each row then
    ''' triggers one more procedure call for its allowed values, so N parameters cost N + 1 calls.
    ''' </summary>
    Public Function ObtenerParametros() As List(Of Parametro)
        Dim lista As List(Of Parametro)

        Dim Resultado As System.Data.IDataReader = Nothing
        Dim Proceso As New AccesoDatos


        Try
            Resultado = Proceso.EjecutarProcedimiento("USP_CONPARAMETRO")
            lista = New List(Of Parametro)

            While (Resultado.Read())
                Dim oValor As New Parametro
                oValor.Idn = Resultado.GetInt32(Resultado.GetOrdinal("IPARAMETRO"))
                oValor.Codigo = Resultado.GetString(Resultado.GetOrdinal("CODIGO"))
                oValor.Descripcion = Resultado.GetString(Resultado.GetOrdinal("DESCRIPCION"))
                oValor.TipoDato = Resultado.GetString(Resultado.GetOrdinal("TIPODATO"))
                oValor.Longitud = Resultado.GetInt32(Resultado.GetOrdinal("LONGITUDDATO"))
                oValor.Valor = Resultado.GetString(Resultado.GetOrdinal("VALOR"))
                oValor.Requerido = Resultado.GetBoolean(Resultado.GetOrdinal("REQUERIDO"))
                oValor.Editable = Resultado.GetBoolean(Resultado.GetOrdinal("EDITABLE"))
                oValor.Modulo = Resultado.GetString(Resultado.GetOrdinal("MODULO"))
                oValor.Sistema = Resultado.GetString(Resultado.GetOrdinal("SISTEMA"))
                ' If this nested call fails, it logs and throws its own ApplicationException. The
                ' Catch below then logs that exception a second time and wraps its message inside
                ' "ERROR EN: ObtenerParametros".
                oValor.ValoresPermitidos = ObtenerValoresPermitidos(oValor.Idn)
                lista.Add(oValor)
            End While

        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString & ".ObtenerParametros")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerParametros" & ex.Message)

        End Try
        Return lista
    End Function
    ''' <summary>
    ''' No return type is declared, so the function returns Object, while the value it actually
    ''' returns is a List(Of ValorParametro). The list is created before the Try, so a parameter
    ''' with no allowed values gives an empty list.
    ''' </summary>
    Public Function ObtenerValoresPermitidos(ByVal IdParametro As Integer)
        Dim Resultado As System.Data.IDataReader = Nothing
        Dim Proceso As New AccesoDatos
        Dim oValor As ValorParametro
        Dim lista As New List(Of ValorParametro)
        Try
            Proceso.AgregarParametro("@IDPARAMETRO", IdParametro, ParameterDirection.Input)
            Resultado = Proceso.EjecutarProcedimiento("USP_CONPARAMETROVALOR")

            While (Resultado.Read())
                oValor = New ValorParametro
                oValor.IdParametro = Resultado.GetInt32(Resultado.GetOrdinal("IDPARAMETRO"))
                ' VALUEMEMBER is read with GetValue, so any column type is accepted and stored as
                ' is, DBNull included. DISPLAYMEMBER must be a non-null string.
                oValor.Valor = Resultado.GetValue(Resultado.GetOrdinal("VALUEMEMBER"))
                oValor.Descripcion = Resultado.GetString(Resultado.GetOrdinal("DISPLAYMEMBER"))
                lista.Add(oValor)
            End While
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString & ".ObtenerValoresPermitidos")
            objError.RegistrarExcepcion(ex)
            ' Unlike the other methods, this message includes the class's type name before the
            ' method name.
            Throw New ApplicationException("Error en: " & ToString & ".ObtenerValoresPermitidos" & ex.Message)

        End Try

        Return lista
    End Function
    Public Function ObtenerValorParametro(ByVal _codigo As String) As List(Of Parametro)
        Dim lista As List(Of Parametro)

        Dim Resultado As System.Data.IDataReader = Nothing
        Dim Proceso As New AccesoDatos


        Try
            Proceso.AgregarParametro("@CODIGO", _codigo, ParameterDirection.Input)
            Resultado = Proceso.EjecutarProcedimiento("USP_CONPARAMETRO")
            lista = New List(Of Parametro)

            While (Resultado.Read())
                Dim oValor As New Parametro
                oValor.Idn = Resultado.GetInt32(Resultado.GetOrdinal("IPARAMETRO"))
                oValor.Codigo = Resultado.GetString(Resultado.GetOrdinal("CODIGO"))
                oValor.Descripcion = Resultado.GetString(Resultado.GetOrdinal("DESCRIPCION"))
                oValor.TipoDato = Resultado.GetString(Resultado.GetOrdinal("TIPODATO"))
                oValor.Longitud = Resultado.GetInt32(Resultado.GetOrdinal("LONGITUDDATO"))
                oValor.Valor = Resultado.GetString(Resultado.GetOrdinal("VALOR"))
                oValor.Requerido = Resultado.GetBoolean(Resultado.GetOrdinal("REQUERIDO"))
                oValor.Editable = Resultado.GetBoolean(Resultado.GetOrdinal("EDITABLE"))
                oValor.Modulo = Resultado.GetString(Resultado.GetOrdinal("MODULO"))
                oValor.Sistema = Resultado.GetString(Resultado.GetOrdinal("SISTEMA"))
                ' Each matching parameter loads its allowed values with its own call, using the id
                ' just read from the row.
                oValor.ValoresPermitidos = ObtenerValoresPermitidos(oValor.Idn)
                lista.Add(oValor)
            End While

        Catch ex As Exception
            ' The logged and rethrown label is "ObtenerParametro", without the final s, which
            ' matters when searching logs for this method.
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString & ".ObtenerParametro")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerParametro" & ex.Message)

        End Try
        Return lista
    End Function
    ''' <summary>
    ''' History rows go into the Historico properties and RentabilidadH rather than Precio, Costo
    ''' and RentProducto. One ListaPrecio type thus carries current and historic values in separate
    ''' properties. The only current-row fields set here are Id and ProductoDescripcion.
    ''' </summary>
    Public Function obtenerHistoricoListaPrecio(ByVal _idProducto As Integer) As List(Of ListaPrecio)
        Dim lista As List(Of ListaPrecio)

        Dim Resultado As System.Data.IDataReader = Nothing
        Dim Proceso As New AccesoDatos
        Try
            Proceso.AgregarParametro("@IPRODUCTO", _idProducto, ParameterDirection.Input)
            Resultado = Proceso.EjecutarProcedimiento("USP_CONHISTORICOLISTAPRECIO")
            lista = New List(Of ListaPrecio)

            While (Resultado.Read())
                Dim oListaPrecio As New ListaPrecio
                oListaPrecio.Id = Resultado.GetInt32(Resultado.GetOrdinal("IPRODUCTO"))
                oListaPrecio.PrecioHistorico = Resultado.GetDecimal(Resultado.GetOrdinal("NPRECIO"))
                oListaPrecio.CostoHistorico = Resultado.GetDecimal(Resultado.GetOrdinal("NCOSTO"))
                oListaPrecio.CostoPHistorico = Resultado.GetDecimal(Resultado.GetOrdinal("NCOSTOP"))
                oListaPrecio.fechahistorico = Resultado.GetDateTime(Resultado.GetOrdinal("DACTREG"))
                oListaPrecio.ProductoDescripcion = Resultado.GetString(Resultado.GetOrdinal("VDESCRIPCION"))
                ' This procedure names the column RENTABILIDAD, not NRENTABILIDAD as in the
                ' current-price queries.
                oListaPrecio.RentabilidadH = Resultado.GetDecimal(Resultado.GetOrdinal("RENTABILIDAD"))
                lista.Add(oListaPrecio)
            End While


        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString & ".obtenerHistoricoListaPrecio")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: obtenerHistoricoListaPrecio" & ex.Message)

        End Try
        Return lista
    End Function
    ''' <summary>
    ''' Takes no filter and returns detailed-product rows. The meaning of the id columns is swapped
    ''' compared with ObtenerListaPrecioProducto: here IPRODUCTO fills IProductoDet and IPRODUCTOORI
    ''' fills IProdOri, while Id is left at its default.
    ''' </summary>
    Public Function ObtenerListaPrecioProductoDetallado() As List(Of ListaPrecio)
        Dim lista As List(Of ListaPrecio)

        Dim Resultado As System.Data.IDataReader = Nothing
        Dim Proceso As New AccesoDatos


        Try
            Resultado = Proceso.EjecutarProcedimiento("USP_CONLISTAPRECIOPRODUCTODETALLADO")
            lista = New List(Of ListaPrecio)

            While (Resultado.Read())
                Dim oListaPrecio As New ListaPrecio
                oListaPrecio.DescripcionDetallado = Resultado.GetString(Resultado.GetOrdinal("VDESCRIPCION"))
                oListaPrecio.PrecioOriginal = Resultado.GetDecimal(Resultado.GetOrdinal("NPRECIO"))
                oListaPrecio.UnidadDetallada = Resultado.GetInt32(Resultado.GetOrdinal("IUNIDADDETALLADO"))
                oListaPrecio.RentDetallada = Resultado.GetDecimal(Resultado.GetOrdinal("NRENTABILIDADDETALLADO"))
                oListaPrecio.IProductoDet = Resultado.GetInt32(Resultado.GetOrdinal("IPRODUCTO"))
                ' The ORIGINAL column, not VDESCRIPCION, fills ProductoDescripcion. VDESCRIPCION
                ' goes to DescripcionDetallado instead.
                oListaPrecio.ProductoDescripcion = Resultado.GetString(Resultado.GetOrdinal("ORIGINAL"))
                oListaPrecio.PrecioDetallado = Resultado.GetDecimal(Resultado.GetOrdinal("PRECIODETALLADO"))
                oListaPrecio.PrecioDetalladoDolar = Resultado.GetDecimal(Resultado.GetOrdinal("PRECIODETALLADODOLAR"))
                oListaPrecio.IProdOri = Resultado.GetInt32(Resultado.GetOrdinal("IPRODUCTOORI"))
                lista.Add(oListaPrecio)
            End While

        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString & ".ObtenerListaPrecioProductoDetallado")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerListaPrecioProductoDetallado" & ex.Message)

        End Try
        Return lista
    End Function

    ''' <summary>
    ''' Follows the same pattern as ActualizarListaPrecio, with its own parameter name and
    ''' procedure. It returns True on success and rethrows on any failure.
    ''' </summary>
    Public Function ActualizarListaPrecioProductoDet(ByVal xElement As XElement) As Boolean
        Dim dProceso As New AccesoDatos

        Try
            dProceso.AgregarParametro("@LISTAPRECIOPRODUCTODET", xElement.ToString, ParameterDirection.Input)
            dProceso.EjecutarProcedimiento("USP_ACTLISTAPRECIOPRODUCTODETXML")
            Return True

        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString() & ".ActualizarListaPrecioProductoDet")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarListaPrecioProductoDet" & ex.Message)

        End Try
    End Function

    ''' <summary>
    ''' Sends the edited rows as XML, together with the name of the field that was changed, and
    ''' returns the values the procedure computes for each product. Three columns are named
    ''' differently from ObtenerListaPrecio: NPRECIOD, NCOSTOD and BDOLARIZADO in place of
    ''' NPRECIODOLAR, NCOSTODOLAR and DOLARIZADO.
    ''' </summary>
    Public Function CalcularPecioLista(ByVal _campoEditado As String, ByVal xElement As XElement) As List(Of ListaPrecio)
        Dim lista As List(Of ListaPrecio)

        Dim Resultado As System.Data.IDataReader = Nothing
        Dim Proceso As New AccesoDatos

        Try

            Proceso.AgregarParametro("@DATOS ", xElement.ToString, ParameterDirection.Input)
            Proceso.AgregarParametro("@CAMPOEDITADO", _campoEditado, ParameterDirection.Input)

            Resultado = Proceso.EjecutarProcedimiento("USP_CALCULARPRECIOLISTA")
            lista = New List(Of ListaPrecio)
            While (Resultado.Read())
                Dim oListaPrecio As New ListaPrecio
                oListaPrecio.Id = Resultado.GetInt32(Resultado.GetOrdinal("IPRODUCTO"))
                ' Here the dolarized flag is read directly as a Boolean, whereas
                ' ObtenerListaPrecio converts it through IIf to 1 or 0.
                oListaPrecio.ProductoDolarizado = Resultado.GetBoolean(Resultado.GetOrdinal("BDOLARIZADO"))
                oListaPrecio.Costo = Resultado.GetDecimal(Resultado.GetOrdinal("NCOSTO"))
                oListaPrecio.Precio = Resultado.GetDecimal(Resultado.GetOrdinal("NPRECIO"))
                oListaPrecio.PrecioDolar = Resultado.GetDecimal(Resultado.GetOrdinal("NPRECIOD"))
                oListaPrecio.CostoDolar = Resultado.GetDecimal(Resultado.GetOrdinal("NCOSTOD"))
                oListaPrecio.RentProducto = Resultado.GetDecimal(Resultado.GetOrdinal("NRENTABILIDAD"))
                oListaPrecio.CostoProveedor = Resultado.GetDecimal(Resultado.GetOrdinal("NCOSTOP"))
                oListaPrecio.CostoPDolar = Resultado.GetDecimal(Resultado.GetOrdinal("NCOSTOPDOLAR"))
                oListaPrecio.PrecioNuevo = Resultado.GetDecimal(Resultado.GetOrdinal("NPRECIOS"))
                oListaPrecio.PrecioSugeridoD = Resultado.GetDecimal(Resultado.GetOrdinal("NPRECIOSD"))
                lista.Add(oListaPrecio)
            End While
        Catch ex As Exception
            ' The logged label is spelled CalcularPrecioLista, which differs from the method name
            ' CalcularPecioLista.
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString & ".CalcularPrecioLista")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: CalcularPrecioLista" & ex.Message)

        End Try

        Return lista
    End Function
    ''' <summary>
    ''' Sends the rows as XML to USP_CONPRECIODETALLADO and fills only IProductoDet, PrecioDetallado
    ''' and PrecioDetalladoDolar on each result.
    ''' </summary>
    Public Function CalcularPrecioDetallado(ByVal xElement As XElement) As List(Of ListaPrecio)
        Dim lista As List(Of ListaPrecio)

        Dim Resultado As System.Data.IDataReader = Nothing
        Dim Proceso As New AccesoDatos

        Try

            Proceso.AgregarParametro("@DATOS ", xElement.ToString, ParameterDirection.Input)

            Resultado = Proceso.EjecutarProcedimiento("USP_CONPRECIODETALLADO")
            lista = New List(Of ListaPrecio)
            While (Resultado.Read())
                Dim oListaPrecio As New ListaPrecio
                oListaPrecio.IProductoDet = Resultado.GetInt32(Resultado.GetOrdinal("IPRODUCTO"))
                oListaPrecio.PrecioDetallado = Resultado.GetDecimal(Resultado.GetOrdinal("PRECIODETALLADO"))
                ' This procedure returns the dollar price as PRECIODETDOLAR.
                ' ObtenerListaPrecioProductoDetallado reads PRECIODETALLADODOLAR for the same
                ' property.
                oListaPrecio.PrecioDetalladoDolar = Resultado.GetDecimal(Resultado.GetOrdinal("PRECIODETDOLAR"))
                lista.Add(oListaPrecio)
            End While
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString & ".CalcularPrecioDetallado")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: CalcularPrecioDetallado" & ex.Message)

        End Try

        Return lista
    End Function
    ''' <summary>
    ''' Unlike the filters in ObtenerListaPrecio, the supplier id is sent as given, so 0 reaches the
    ''' procedure as 0 rather than DBNull. The method returns True when the call completes and
    ''' rethrows on any failure.
    ''' </summary>
    Public Function ActualizarCostoListaPrecio(ByVal _idProveedor As Integer) As Boolean
        Dim dProceso As New AccesoDatos
        Try
            dProceso.AgregarParametro("@IPROVEEDOR", _idProveedor, ParameterDirection.Input)

            dProceso.EjecutarProcedimiento("USP_ACT_COSTOPROVEEDOR")
            Return True

        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString() & ".ActualizarCostoListaPrecio")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarCostoListaPrecio" & ex.Message)
        End Try
    End Function


End Class
