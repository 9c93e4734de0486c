' Reads and writes purchase records (a header, its detail lines and each line's lots), plus a
' retention monitor and payment receipts, through stored procedures. Every method follows the same
' path: it creates its own Conexion.AccesoDatos, adds named input parameters, runs one procedure,
' and either maps the returned reader rows into EntidadNegocio.MMS objects or returns a fixed
' success value. No state is kept between calls. The purchase id returned by CrearCompra is the
' @ICOMPRA key that the detail, query, update and delete methods take afterwards. Every failure is
' logged through Utilidad.Excepcion.Excepcion and rethrown as ApplicationException.
Imports EntidadNegocio.General
Imports System.Xml.Linq
Imports EntidadNegocio.MMS

''' <summary>
''' The class declares no fields, so an instance can be reused freely; each method builds a fresh
''' AccesoDatos, and parameters added in one call never carry into another.
''' </summary>
Public Class AdCompra

#Region "Metodos de Compra"

#Region "Compra Cabecera"

    ''' <summary>
    ''' metodo para obtener un item de compra
    ''' </summary>
    ''' <param name="_idCompra"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ObtenerCompra(_idCompra As Integer) As EntidadNegocio.MMS.CompraCab

        ' Declared before the Try so the reader variable exists for the whole method body.
        Dim _DataReader As IDataReader = Nothing
        Dim _accesoDatos As New Conexion.AccesoDatos
        Try
            ' Only @ICOMPRA is sent here; ObtenerItems calls the same procedure with a search
            ' criterion instead, so this call relies on the id alone to narrow the result.
            _accesoDatos.AgregarParametro("@ICOMPRA", _idCompra, ParameterDirection.Input)
            _DataReader = _accesoDatos.EjecutarProcedimiento("USP_CONCOMPRACAB")

            Dim _CompraCab As New EntidadNegocio.MMS.CompraCab

            ' Only the first row is read. When the procedure returns no row, the method still
            ' returns a new CompraCab whose properties were never set from the reader, not
            ' Nothing, so callers cannot detect "not found" through a null check.
            If _DataReader.Read Then

                ' Each GetOrdinal looks up the column by name, so the columns may come in any
                ' order but must keep these exact names. A NULL in a column read with GetInt32,
                ' GetString or GetDecimal throws, and the catch block turns that into an
                ' ApplicationException.
                _CompraCab.Id = _DataReader.GetInt32(_DataReader.GetOrdinal("ICOMPRA"))
                _CompraCab.IOrdencompra = _DataReader.GetInt32(_DataReader.GetOrdinal("IORDENCOMPRA"))
                _CompraCab.NumeroFactura = _DataReader.GetString(_DataReader.GetOrdinal("VFACTURA"))
                _CompraCab.NumeroControl = _DataReader.GetString(_DataReader.GetOrdinal("VCONTROL"))
                ' The invoice date is read as text and parsed by CDate using the current culture,
                ' so the text must be in a format that culture accepts or the whole load fails.
                _CompraCab.FechaFactura = CDate(_DataReader.GetString(_DataReader.GetOrdinal("DFECHAFAC")))
                _CompraCab.Proveedor = New Proveedor
                _CompraCab.Proveedor.Id = _DataReader.GetInt32(_DataReader.GetOrdinal("IPROVEEDOR"))
                _CompraCab.Proveedor.Descripcion = _DataReader.GetString(_DataReader.GetOrdinal("PROVEEDOR"))
                ' GetValue returns an Object that is converted implicitly to the property's type
                ' on assignment, unlike the typed getters used for the other columns.
                _CompraCab.EstatusCompra = _DataReader.GetValue(_DataReader.GetOrdinal("TESTATUS"))
                _CompraCab.Total = _DataReader.GetDecimal(_DataReader.GetOrdinal("NMONTOTOTAL"))
                _CompraCab.SubtotalGravado = _DataReader.GetDecimal(_DataReader.GetOrdinal("NMONTOGRAVADO"))
                _CompraCab.SubtotalExento = _DataReader.GetDecimal(_DataReader.GetOrdinal("NMONTOEXENTO"))
                _CompraCab.MontoImpuesto = _DataReader.GetDecimal(_DataReader.GetOrdinal("NMONTOALICUOTA"))
                _CompraCab.Descuento = _DataReader.GetDecimal(_DataReader.GetOrdinal("NDESCUENTO"))
                _CompraCab.Automatico = _DataReader.GetValue(_DataReader.GetOrdinal("AUTOMATICO"))
                ' The invoice exchange rate and the Dolar-suffixed amounts below are loaded
                ' alongside the main amounts, so both sets come from the same row.
                _CompraCab.TasaFactura = _DataReader.GetDecimal(_DataReader.GetOrdinal("NTASAFACTURA"))
                _CompraCab.TotalDolar = _DataReader.GetDecimal(_DataReader.GetOrdinal("NMONTOTOTALDOLAR"))
                _CompraCab.SubtotalExentoDolar = _DataReader.GetDecimal(_DataReader.GetOrdinal("NMONTOEXENTODOLAR"))
                _CompraCab.SubtotalGravadoDolar = _DataReader.GetDecimal(_DataReader.GetOrdinal("NMONTOGRAVADODOLAR"))
                _CompraCab.MontoImpuestoDolar = _DataReader.GetDecimal(_DataReader.GetOrdinal("NMONTOALICUOTADOLAR"))
                _CompraCab.DescuentoDolar = _DataReader.GetDecimal(_DataReader.GetOrdinal("NDESCUENTODOLAR"))
                ' The due date is parsed from text under the same culture rule as FechaFactura.
                _CompraCab.FechaVencimiento = CDate(_DataReader.GetString(_DataReader.GetOrdinal("DFECHAVENC")))
            End If
            Return _CompraCab
        Catch ex As Exception
            ' Me.ToString() yields the type name because AdCompra does not override it, so the
            ' logged source reads as the type name followed by ".ObtenerCompra".
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ObtenerCompra")
            _Excepcion.RegistrarExcepcion(ex)
            ' The new exception carries only the original message text, appended directly after
            ' the method name, for example "ERROR EN: ObtenerCompra" followed by the message; the
            ' original exception object is not attached.
            Throw New ApplicationException("ERROR EN: ObtenerCompra" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' metodo para obtener detalle de compra
    ''' </summary>
    ''' <param name="_idCompra"></param>
    ''' <returns> detalle de compra</returns>
    ''' <remarks></remarks>
    Public Function ObtenerDetalleCompra(_idCompra As Integer) As List(Of EntidadNegocio.MMS.CompraDet)

        Dim _DataReader As IDataReader = Nothing
        Dim _accesoDatos As New Conexion.AccesoDatos
        Try
            _accesoDatos.AgregarParametro("@ICOMPRA", _idCompra, ParameterDirection.Input)
            ' Detail lines are fetched by purchase id, one CompraDet per returned row.
            _DataReader = _accesoDatos.EjecutarProcedimiento("USP_CONCOMPRADET")

            Dim _ListaCompraDet As New List(Of EntidadNegocio.MMS.CompraDet)
            Dim _CompraDet As EntidadNegocio.MMS.CompraDet

            ' With no rows the loop never runs and an empty list is returned, not Nothing.
            While _DataReader.Read
                ' A new object is created on every iteration, so each list entry is a distinct
                ' CompraDet and not one instance repeated.
                _CompraDet = New EntidadNegocio.MMS.CompraDet
                _CompraDet.Id = _DataReader.GetInt32(_DataReader.GetOrdinal("ICOMPRADET"))
                _CompraDet.Idcompra = _DataReader.GetInt32(_DataReader.GetOrdinal("ICOMPRA"))
                ' Producto is created before its Id and Descripcion are set; only these fields and
                ' Servicio are filled, and the rest of the Producto keeps its defaults.
                _CompraDet.Producto = New Producto
                _CompraDet.Producto.Id = _DataReader.GetInt32(_DataReader.GetOrdinal("IPRODUCTO"))
                _CompraDet.Producto.Descripcion = _DataReader.GetString(_DataReader.GetOrdinal("PRODUCTO"))
                ' The four quantities are read independently (invoiced, received, returned,
                ' ordered); none is derived from another here.
                _CompraDet.CantidadFacturada = _DataReader.GetInt32(_DataReader.GetOrdinal("ICANTIDADFAC"))
                _CompraDet.CantidadRecibida = _DataReader.GetInt32(_DataReader.GetOrdinal("ICANTIDADREC"))
                _CompraDet.CantidadDevuelta = _DataReader.GetInt32(_DataReader.GetOrdinal("ICANTIDADDEV"))
                _CompraDet.CantidadOrden = _DataReader.GetInt32(_DataReader.GetOrdinal("ICANTIDADOC"))
                _CompraDet.CostoBruto = _DataReader.GetDecimal(_DataReader.GetOrdinal("NCOSTOBRUTO"))
                _CompraDet.CostoNeto = _DataReader.GetDecimal(_DataReader.GetOrdinal("NCOSTONETO"))
                _CompraDet.porcentajeIVA = _DataReader.GetDecimal(_DataReader.GetOrdinal("NALICUOTA"))
                _CompraDet.Descuento = _DataReader.GetDecimal(_DataReader.GetOrdinal("NMONTODCTO"))
                _CompraDet.PrecioCompra = _DataReader.GetDecimal(_DataReader.GetOrdinal("NPRECIOCOMPRA"))
                ' PrecioLista comes from a column named PRECIOF, not from a column with a matching
                ' name.
                _CompraDet.PrecioLista = _DataReader.GetDecimal(_DataReader.GetOrdinal("PRECIOF"))
                _CompraDet.MontoAlicuota = _DataReader.GetDecimal(_DataReader.GetOrdinal("NMONTOALICUOTA"))
                _CompraDet.Subtotal = _DataReader.GetDecimal(_DataReader.GetOrdinal("NSUBTOTAL"))
                ' Troquelado and Producto.Servicio are read with GetValue and converted implicitly
                ' on assignment.
                _CompraDet.Troquelado = _DataReader.GetValue(_DataReader.GetOrdinal("BTROQUELADO"))
                _CompraDet.Precio = _DataReader.GetDecimal(_DataReader.GetOrdinal("NPRECIO"))
                _CompraDet.Producto.Servicio = _DataReader.GetValue(_DataReader.GetOrdinal("BSERVICIO"))
                ' The D-suffixed cost and subtotal fields are filled from their own columns and
                ' are not computed from the local-currency amounts.
                _CompraDet.CostoBrutoD = _DataReader.GetDecimal(_DataReader.GetOrdinal("NCOSTOBRUTOD"))
                _CompraDet.CostoNetoD = _DataReader.GetDecimal(_DataReader.GetOrdinal("NCOSTONETOD"))
                _CompraDet.PrecioCompraD = _DataReader.GetDecimal(_DataReader.GetOrdinal("NPRECIOCOMPRAD"))
                _CompraDet.SubtotalD = _DataReader.GetDecimal(_DataReader.GetOrdinal("NSUBTOTALDOLAR"))

                _ListaCompraDet.Add(_CompraDet)

            End While

            Return _ListaCompraDet
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ObtenerDetalleCompra")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerDetalleCompra" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Metodo que crea una compra y retorna el id de la compra
    ''' </summary>
    ''' <param name="_idProveedor"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function CrearCompra(_idProveedor As Integer) As Integer

        Dim _DataReader As IDataReader = Nothing
        Dim _accesoDatos As New Conexion.AccesoDatos
        ' Stays 0 when the procedure returns no row, so a 0 result means no purchase id was read
        ' back.
        Dim _theMaxNumber As Integer
        Try
            _accesoDatos.AgregarParametro("@IPROVEEDOR", _idProveedor, ParameterDirection.Input)
            ' The insert procedure returns the new header's ICOMPRA as a result row, and that row
            ' is how the id reaches the caller.
            _DataReader = _accesoDatos.EjecutarProcedimiento("USP_INCOMPRACAB")

            If _DataReader.Read Then
                ' Only the first row's ICOMPRA is used.
                _theMaxNumber = _DataReader.GetInt32(_DataReader.GetOrdinal("ICOMPRA"))
            End If
            Return _theMaxNumber
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".CrearCompra")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: CrearCompra" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' metodo para crear el detalle de una compra segun el producto seleccionado
    ''' </summary>
    ''' <param name="_idcompra"></param>
    ''' <param name="_idproducto"></param>
    ''' <returns>boleano</returns>
    ''' <remarks></remarks>
    Public Function CrearDetalleSegunProducto(_idcompra As Integer, _idproducto As Integer, _idOrdenCompra As Integer) As Boolean

        Dim _accesoDatos As New Conexion.AccesoDatos
        Try
            ' The purchase id, product id and order id together drive the insert of one detail
            ' line for the chosen product.
            _accesoDatos.AgregarParametro("@ICOMPRA", _idcompra, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IPRODUCTO", _idproducto, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IORDENCOMPRA", _idOrdenCompra, ParameterDirection.Input)
            ' Any reader the procedure returns is ignored; success is assumed when no exception
            ' occurs.
            _accesoDatos.EjecutarProcedimiento("USP_INCCOMPRADETSEGUNPRODUCTO")

            ' True is the only value this method returns; failures reach the caller as
            ' ApplicationException, never as False.
            Return True
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".CrearDetalleSegunProducto")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: CrearDetalleSegunProducto" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' metodo para crear el detalle de una compra segun la orden de compra
    ''' </summary>
    ''' <param name="_idcompra"></param>
    ''' <param name="_idOrdenCompra"></param>
    ''' <returns>boleano</returns>
    ''' <remarks></remarks>
    Public Function CrearDetalleSegunOrden(_idcompra As Integer, _idOrdenCompra As Integer) As Boolean

        Dim _accesoDatos As New Conexion.AccesoDatos
        Try
            ' Unlike CrearDetalleSegunProducto, no product is passed, so the procedure works from
            ' the whole purchase order.
            _accesoDatos.AgregarParametro("@ICOMPRA", _idcompra, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IORDENCOMPRA", _idOrdenCompra, ParameterDirection.Input)
            ' The result reader is discarded, as with the other write methods.
            _accesoDatos.EjecutarProcedimiento("USP_INCCOMPRADETSEGUNORDENCOMPRA")

            Return True
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".CrearDetalleSegunOrden")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: CrearDetalleSegunOrden" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' metodo para eliminar detalle 
    ''' </summary>
    ''' <param name="_idcompradet"></param>
    ''' <returns>boleano</returns>
    ''' <remarks></remarks>
    Public Function EliminarCompraDetalle(_idcompradet As Integer) As Boolean

        Dim _accesoDatos As New Conexion.AccesoDatos
        Try
            ' Deletes a single detail line by its own id, not by purchase id.
            _accesoDatos.AgregarParametro("@ICOMPRADET", _idcompradet, ParameterDirection.Input)
            _accesoDatos.EjecutarProcedimiento("USP_ELICOMPRADET")

            Return True
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".EliminarCompraDetalle")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: EliminarCompraDetalle" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' metodo para eliminar lote
    ''' </summary>
    ''' <param name="_idcompralote"></param>
    ''' <returns>boleano</returns>
    ''' <remarks></remarks>
    Public Function EliminarCompraLote(_idcompralote As Integer) As Boolean

        Dim _accesoDatos As New Conexion.AccesoDatos
        Try
            ' Deletes a single lot by its ICOMPRALOTE id, the same value ObtenerLotes loads into
            ' Lote.Id.
            _accesoDatos.AgregarParametro("@ICOMPRALOTE", _idcompralote, ParameterDirection.Input)
            _accesoDatos.EjecutarProcedimiento("USP_ELICOMPRALOTE")

            Return True
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".EliminarCompraLote")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: EliminarCompraLote" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' metodo para eliminar cabecera
    ''' </summary>
    ''' <param name="_idcompra"></param>
    ''' <returns>boleano</returns>
    ''' <remarks></remarks>
    Public Function EliminarCompraCabecera(_idcompra As Integer) As Boolean

        Dim _accesoDatos As New Conexion.AccesoDatos
        Try
            ' Deletes by header id; the effect on detail lines and lots depends on the procedure.
            _accesoDatos.AgregarParametro("@ICOMPRA", _idcompra, ParameterDirection.Input)
            _accesoDatos.EjecutarProcedimiento("USP_ELICOMPRACAB")

            Return True
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".EliminarCompraCabecera")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: EliminarCompraCabecera" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' metodo para obtener lista de items
    ''' </summary>
    ''' <param name="texto"></param>
    ''' <param name="_buscarPor"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ObtenerItems(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.Compra) As List(Of EntidadNegocio.MMS.CompraCab)

        Dim _DataReader As IDataReader = Nothing
        Dim _accesoDatos As New Conexion.AccesoDatos
        Try
            ' Exactly one filter parameter is added, chosen by _buscarPor; parameters for the
            ' other criteria are not sent at all. An empty text sends DBNull instead of an empty
            ' string.
            If _buscarPor = EnumBuscarPor.Compra.Codigo Then
                ' IIf evaluates both branches, which is harmless here because neither branch can
                ' throw.
                _accesoDatos.AgregarParametro("@ICOMPRA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
            End If

            If _buscarPor = EnumBuscarPor.Compra.NumFac Then
                _accesoDatos.AgregarParametro("@VFACTURA", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
            End If
            If _buscarPor = EnumBuscarPor.Compra.TEXTO Then
                ' The TEXTO criterion sends the text as @IPROVEEDOR.
                _accesoDatos.AgregarParametro("@IPROVEEDOR", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
            End If
            If _buscarPor = EnumBuscarPor.Compra.Status Then
                _accesoDatos.AgregarParametro("@TESTATUS", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
            End If
            If _buscarPor = EnumBuscarPor.Compra.Fecha Then
                ' If is used instead of IIf because it evaluates only the chosen branch; IIf would
                ' run CDate on an empty string and throw. CObj gives both branches the type
                ' Object. The text is parsed under the current culture and sent as a yyyy-MM-dd
                ' string.
                _accesoDatos.AgregarParametro("@DFECHAFAC", If(texto = String.Empty, DBNull.Value, CObj(CDate(texto).ToString("yyyy-MM-dd"))), ParameterDirection.Input)
            End If
            If _buscarPor = EnumBuscarPor.Compra.Proveedor Then
                _accesoDatos.AgregarParametro("@PROVEEDOR", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
            End If
            If _buscarPor = EnumBuscarPor.Compra.Automatico Then
                _accesoDatos.AgregarParametro("@AUTOMATICO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input)
            End If

            ' This is the same procedure as ObtenerCompra but with a search criterion, and only a
            ' subset of columns is mapped per row.
            _DataReader = _accesoDatos.EjecutarProcedimiento("USP_CONCOMPRACAB")

            Dim _ListaComprasCab As New List(Of EntidadNegocio.MMS.CompraCab)
            Dim _CompraCab As EntidadNegocio.MMS.CompraCab

            While _DataReader.Read
                _CompraCab = New EntidadNegocio.MMS.CompraCab
                ' IOrdencompra, NumeroControl, the discount, due date and dollar amounts are not
                ' loaded here, so these list items cannot stand in for a full ObtenerCompra
                ' result.
                _CompraCab.Id = _DataReader.GetInt32(_DataReader.GetOrdinal("ICOMPRA"))
                _CompraCab.NumeroFactura = _DataReader.GetString(_DataReader.GetOrdinal("VFACTURA"))
                ' The invoice date is parsed by CDate under the current culture, as in
                ' ObtenerCompra.
                _CompraCab.FechaFactura = CDate(_DataReader.GetString(_DataReader.GetOrdinal("DFECHAFAC")))
                _CompraCab.Proveedor = New Proveedor
                _CompraCab.Proveedor.Id = _DataReader.GetInt32(_DataReader.GetOrdinal("IPROVEEDOR"))
                _CompraCab.Proveedor.Descripcion = _DataReader.GetString(_DataReader.GetOrdinal("PROVEEDOR"))
                _CompraCab.EstatusCompra = _DataReader.GetValue(_DataReader.GetOrdinal("TESTATUS"))
                _CompraCab.Total = _DataReader.GetDecimal(_DataReader.GetOrdinal("NMONTOTOTAL"))
                _CompraCab.SubtotalGravado = _DataReader.GetDecimal(_DataReader.GetOrdinal("NMONTOGRAVADO"))
                _CompraCab.SubtotalExento = _DataReader.GetDecimal(_DataReader.GetOrdinal("NMONTOEXENTO"))
                _CompraCab.MontoImpuesto = _DataReader.GetDecimal(_DataReader.GetOrdinal("NMONTOALICUOTA"))
                ' The GetValue result is used below as a Boolean, so the column must convert to
                ' True or False.
                _CompraCab.Automatico = _DataReader.GetValue(_DataReader.GetOrdinal("AUTOMATICO"))
                ' AutomaticoDescrip is a display text derived from Automatico: "Si" when it is
                ' True and "No" otherwise.
                If _CompraCab.Automatico Then
                    _CompraCab.AutomaticoDescrip = "Si"
                Else
                    _CompraCab.AutomaticoDescrip = "No"
                End If


                _ListaComprasCab.Add(_CompraCab)

            End While

            ' Returns an empty list when nothing matches.
            Return _ListaComprasCab
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ObtenerItems")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' metodo para obtener los lotes de un detalle de compra
    ''' </summary>
    ''' <param name="_idCompraDet"></param>
    ''' <returns>lotes</returns>
    ''' <remarks></remarks>
    Public Function ObtenerLotes(_idCompraDet As Integer) As List(Of EntidadNegocio.MMS.Lote)

        Dim _DataReader As IDataReader = Nothing
        Dim _accesoDatos As New Conexion.AccesoDatos
        Try
            ' @ICOMPRA and @IPRODUCTO are sent as DBNull so that the detail id alone selects the
            ' lots.
            _accesoDatos.AgregarParametro("@ICOMPRA", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ICOMPRADET", _idCompraDet, ParameterDirection.Input)
            _DataReader = _accesoDatos.EjecutarProcedimiento("USP_CONCOMPRALOTE")

            Dim _ListaLotes As New List(Of EntidadNegocio.MMS.Lote)
            Dim _Lote As EntidadNegocio.MMS.Lote

            ' Each row becomes one Lote with a new Producto of which only Id is set.
            While _DataReader.Read
                _Lote = New EntidadNegocio.MMS.Lote
                _Lote.Producto = New Producto
                _Lote.UbicacionId = _DataReader.GetInt32(_DataReader.GetOrdinal("IUBICACION"))
                _Lote.Producto.Id = _DataReader.GetInt32(_DataReader.GetOrdinal("IPRODUCTO"))
                _Lote.Id = _DataReader.GetInt32(_DataReader.GetOrdinal("ICOMPRALOTE"))
                ' The detail id lands in IdcompraDet; ActualizarLote instead reads the detail id
                ' from the compradet object, so that object must be set before a loaded lot is
                ' saved back.
                _Lote.IdcompraDet = _DataReader.GetInt32(_DataReader.GetOrdinal("ICOMPRADET"))
                _Lote.Codigo = _DataReader.GetString(_DataReader.GetOrdinal("VLOTE"))
                ' The expiry date stays a string as returned, without parsing.
                _Lote.FechaExpira = _DataReader.GetString(_DataReader.GetOrdinal("VFECHAEXP"))
                _Lote.Cantidad = _DataReader.GetInt32(_DataReader.GetOrdinal("ICANTIDAD"))
                _ListaLotes.Add(_Lote)
            End While

            Return _ListaLotes
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ObtenerLotes")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerLotes" & ex.Message)
        End Try

    End Function

    ''' <summary>
    ''' Metodo que actualiza el proveedor de una compra
    ''' </summary>
    ''' <param name="_Idcompra"></param>
    ''' <param name="_idProveedor"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function ActualizarProveedorCompra(_Idcompra As Integer, _idProveedor As Integer) As Boolean

        Dim _accesoDatos As New Conexion.AccesoDatos
        Try
            ' Changes only the supplier of an existing purchase; the header's other values are not
            ' sent.
            _accesoDatos.AgregarParametro("@ICOMPRA", _Idcompra, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IPROVEEDOR", _idProveedor, ParameterDirection.Input)

            _accesoDatos.EjecutarProcedimiento("USP_ACTPROVEEDORCOMPRA")

            Return True
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ActualizarProveedorCompra")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarProveedorCompra" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Saves the header amounts in both currencies together with the Activar flag and returns the
    ''' procedure's MENSAJE text. The result is an empty string when no reader or no row comes back.
    ''' IOrdencompra, Proveedor and Automatico are not sent.
    ''' </summary>
    Public Function Guardar(Activar As Boolean, ByVal _compra As EntidadNegocio.MMS.CompraCab) As String
        Dim _accesoDatos As New Conexion.AccesoDatos
        Dim _mensaje As String = String.Empty
        Dim _dataReader As IDataReader = Nothing
        Try
            ' _compra must not be Nothing; every property is read directly, and a null object
            ' fails on this line inside the Try.
            _accesoDatos.AgregarParametro("@ICOMPRA", _compra.Id, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VFACTURA", _compra.NumeroFactura, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VCONTROL", _compra.NumeroControl, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@DFECHAFAC", _compra.FechaFactura, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NMONTOEXENTO", _compra.SubtotalExento, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NMONTOGRAVADO", _compra.SubtotalGravado, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NDESCUENTO", _compra.Descuento, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NMONTOALICUOTA", _compra.MontoImpuesto, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NMONTOTOTAL", _compra.Total, ParameterDirection.Input)
            ' Activar goes to the procedure as its own parameter next to the header values.
            _accesoDatos.AgregarParametro("@ACTIVAR", Activar, ParameterDirection.Input)
            ' The user code comes from the shared Configuracion.Usuario, so a user must be set
            ' there before saving.
            _accesoDatos.AgregarParametro("@IUSUARIO", EntidadNegocio.CMS.Configuracion.Usuario.Codigo, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NTASAFACTURA", _compra.TasaFactura, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NMONTOTOTALDOLAR", _compra.TotalDolar, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NMONTOGRAVADODOLAR", _compra.SubtotalGravadoDolar, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NMONTOEXENTODOLAR", _compra.SubtotalExentoDolar, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NMONTOALICUOTADOLAR", _compra.MontoImpuestoDolar, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@NDESCUENTODOLAR", _compra.DescuentoDolar, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@DFECHAVENC", _compra.FechaVencimiento, ParameterDirection.Input)
            _dataReader = _accesoDatos.EjecutarProcedimiento("USP_ACTCOMPRACAB")
            ' Guards against a missing reader before Read is called.
            If _dataReader IsNot Nothing Then
                If _dataReader.Read Then
                    ' Only the first row's MENSAJE is returned; any further rows are ignored.
                    _mensaje = _dataReader.GetString(_dataReader.GetOrdinal("MENSAJE"))
                End If

            End If
            Return _mensaje
        Catch ex As Exception
            ' The log source is the type name joined directly to "Guardar", with no dot.
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() + "Guardar")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' metodo para obtener una compra cab segun el valor automatico
    ''' </summary>
    ''' <returns>compras cab</returns>
    ''' <remarks></remarks>
    Public Function ObtenerValorAutomatico() As List(Of EntidadNegocio.MMS.CompraCab)

        Dim _DataReader As IDataReader = Nothing
        Dim _accesoDatos As New Conexion.AccesoDatos
        Try

            ' No parameters are sent; the procedure alone decides which headers come back.
            _DataReader = _accesoDatos.EjecutarProcedimiento("USP_CONCOMPRACABAUTOMATICO")

            Dim _ListaComprasCab As New List(Of EntidadNegocio.MMS.CompraCab)
            Dim _CompraCab As EntidadNegocio.MMS.CompraCab

            While _DataReader.Read
                _CompraCab = New EntidadNegocio.MMS.CompraCab
                _CompraCab.Id = _DataReader.GetInt32(_DataReader.GetOrdinal("ICOMPRA"))
                _CompraCab.IOrdencompra = _DataReader.GetInt32(_DataReader.GetOrdinal("IORDENCOMPRA"))
                _CompraCab.NumeroFactura = _DataReader.GetString(_DataReader.GetOrdinal("VFACTURA"))
                _CompraCab.NumeroControl = _DataReader.GetString(_DataReader.GetOrdinal("VCONTROL"))
                _CompraCab.Proveedor = New EntidadNegocio.MMS.Proveedor
                _CompraCab.Proveedor.Id = _DataReader.GetInt32(_DataReader.GetOrdinal("IPROVEEDOR"))
                ' AUTOMATICO is read here with GetBoolean, so this column must be a true boolean,
                ' while other methods convert it from GetValue.
                _CompraCab.Automatico = _DataReader.GetBoolean(_DataReader.GetOrdinal("AUTOMATICO"))
                ' The status comes back as the text VESTATUS in DescripcionEstaus, not as the
                ' TESTATUS value other queries load into EstatusCompra.
                _CompraCab.DescripcionEstaus = _DataReader.GetString(_DataReader.GetOrdinal("VESTATUS"))
                _ListaComprasCab.Add(_CompraCab)

            End While

            Return _ListaComprasCab
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ObtenerValorAutomatico")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerValorAutomatico" & ex.Message)
        End Try
    End Function

    Public Function ObtenerMonitorCompraRetencion(_fechaI As Date, _fechaF As Date, _idProveedor As Integer, _pendientes As Boolean, _tipo As String) As List(Of EntidadNegocio.MMS.CompraCab)
        Dim _accesoDatos As New Conexion.AccesoDatos
        Dim _dataReader As IDataReader = Nothing
        Try
            _accesoDatos.AgregarParametro("@FECHAI", _fechaI, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@FECHAF", _fechaF, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IPROVEEDOR", _idProveedor, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@PENDIENTES", _pendientes, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@TIPO", _tipo, ParameterDirection.Input)
            _dataReader = _accesoDatos.EjecutarProcedimiento("USP_CONMONITORCOMPRARETENCION")
            Dim ComprasRetencion As New List(Of EntidadNegocio.MMS.CompraCab)
            Dim _compraCab As EntidadNegocio.MMS.CompraCab
            While _dataReader.Read
                _compraCab = New EntidadNegocio.MMS.CompraCab
                ' FECHA is read with GetDateTime, so it must be a real date column, unlike the
                ' text dates parsed elsewhere in this class.
                _compraCab.Fecha = _dataReader.GetDateTime(_dataReader.GetOrdinal("FECHA"))
                ' Retencion is created before its voucher number, rate and type are assigned
                ' further down.
                _compraCab.Retencion = New EntidadNegocio.General.Retencion
                _compraCab.Retencion.NroComprobante = _dataReader.GetInt32(_dataReader.GetOrdinal("NRORETENCION"))
                _compraCab.NroDocumento = _dataReader.GetString(_dataReader.GetOrdinal("VNRODOCUMENTO"))
                _compraCab.Id = _dataReader.GetInt32(_dataReader.GetOrdinal("ICOMPRA"))
                ' Each row carries both a document number (text) and a note number (integer); both
                ' are loaded as they are.
                _compraCab.NroNota = _dataReader.GetInt32(_dataReader.GetOrdinal("INOTA"))
                _compraCab.TipoDocumento = _dataReader.GetString(_dataReader.GetOrdinal("VTIPODOCUMENTO"))
                _compraCab.MontoImpuesto = _dataReader.GetDecimal(_dataReader.GetOrdinal("NMONTOALICUOTA"))
                _compraCab.Retencion.Tasa = _dataReader.GetDecimal(_dataReader.GetOrdinal("NPORCRET"))
                ' The retained amount and the rate are loaded as separate columns; no calculation
                ' links them here.
                _compraCab.MontoRetenido = _dataReader.GetDecimal(_dataReader.GetOrdinal("NMONTORET"))
                ' The send date is kept as the string returned by the procedure.
                _compraCab.Fechaenvio = _dataReader.GetString(_dataReader.GetOrdinal("DFECHAENVIO"))
                _compraCab.Retencion.TipoRetencion = _dataReader.GetString(_dataReader.GetOrdinal("VTIPORET"))
                ' Writes into the Proveedor already held by the new CompraCab, since no Proveedor
                ' is created in this loop.
                _compraCab.Proveedor.CorreoElectronico = _dataReader.GetString(_dataReader.GetOrdinal("VCORREO"))
                ComprasRetencion.Add(_compraCab)

            End While

            Return ComprasRetencion
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ObtenerMonitorCompraRetencion")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerMonitorCompraRetencion" & ex.Message)
        Finally
            If _dataReader IsNot Nothing AndAlso _dataReader.IsClosed Then

            End If
        End Try
    End Function

    ''' <summary>
    ''' Sends the XML as one string parameter, so the procedure receives the whole batch in a single
    ''' call. XElement.ToString produces indented XML text.
    ''' </summary>
    Public Function ActualizarMonitorCompraRetencion(xElement As XElement) As Boolean

        Dim _accesoDatos As New Conexion.AccesoDatos
        Try
            ' xElement must not be Nothing; calling ToString on it inside the Try would fail and
            ' be rethrown as ApplicationException.
            _accesoDatos.AgregarParametro("@DATOS", xElement.ToString, ParameterDirection.Input)
            _accesoDatos.EjecutarProcedimiento("USP_ACT_MONITORCOMPRARETENCIONXML")
            Return True
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ActualizarMonitorCompraRetencion")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarMonitorCompraRetencion" & ex.Message)
        End Try
    End Function

#End Region

#End Region

    Public Function RecalcularCompraDet(_idCompra) As Boolean
        Dim _accesoDatos As New Conexion.AccesoDatos
        Try
            _accesoDatos.AgregarParametro("@ICOMPRA", _idCompra, ParameterDirection.Input)
            ' Recalculation happens inside the procedure; this method only triggers it and returns
            ' True.
            _accesoDatos.EjecutarProcedimiento("USP_RECALCULARCOMPRADET")
            Return True
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & "RecalcularCompraDet")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: RecalcularCompraDet" & ex.Message)
        End Try
    End Function

    Public Function ObtenerRecibosPago() As List(Of EntidadNegocio.MMS.ReciboPago)
        Dim _dataReader As IDataReader = Nothing
        Dim _accesoDatos As New Conexion.AccesoDatos
        Try
            ' No parameters are sent; each returned row becomes one ReciboPago.
            _dataReader = _accesoDatos.EjecutarProcedimiento("USP_CONREPORTERECIBOPAGO")
            Dim _recibosPago As New List(Of EntidadNegocio.MMS.ReciboPago)
            Dim _reciboPago As EntidadNegocio.MMS.ReciboPago
            While _dataReader.Read
                _reciboPago = New EntidadNegocio.MMS.ReciboPago
                ' Only the receipt number, owner and house number are mapped; any other column is
                ' ignored.
                _reciboPago.NroRecibo = _dataReader.GetInt32(_dataReader.GetOrdinal("NRORECIBO"))
                _reciboPago.Propietario = _dataReader.GetString(_dataReader.GetOrdinal("PROPIETARIO"))
                _reciboPago.NroCasa = _dataReader.GetString(_dataReader.GetOrdinal("NROCASA"))
                _recibosPago.Add(_reciboPago)
            End While
            Return _recibosPago
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() + ".Obtener")
            _Excepcion.RegistrarExcepcion(ex)
            ' The message names "Obtener" rather than this method's full name.
            Throw New ApplicationException("ERROR EN: Obtener" & ex.Message)
        Finally
            If _dataReader IsNot Nothing AndAlso Not _dataReader.IsClosed Then
            End If
        End Try
    End Function
    '''<summary>
    '''metodo para actualizar un lote de compra
    ''' </summary>
    ''' <returns>boleano</returns>
    ''' <remarks></remarks>
    Public Function ActualizarLote(_lote As EntidadNegocio.MMS.Lote) As Boolean

        Dim _accesoDatos As New Conexion.AccesoDatos
        Try
            _accesoDatos.AgregarParametro("@ICOMPRALOTE", _lote.Id, ParameterDirection.Input)
            ' The detail id is taken from _lote.compradet.Id, not from IdcompraDet; compradet must
            ' therefore be set, or this line fails inside the Try and the failure is rethrown as
            ' ApplicationException.
            _accesoDatos.AgregarParametro("@ICOMPRADET", _lote.compradet.Id, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IUBICACION", _lote.UbicacionId, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@VLOTE", _lote.Codigo, ParameterDirection.Input)
            ' FechaExpira is sent in the same string form ObtenerLotes loads it in.
            _accesoDatos.AgregarParametro("@VFECHAEXP", _lote.FechaExpira, ParameterDirection.Input)
            ' The lot quantity is sent as given; no check against the detail line's quantities is
            ' made here.
            _accesoDatos.AgregarParametro("@ICANTIDAD", _lote.Cantidad, ParameterDirection.Input)
            _accesoDatos.EjecutarProcedimiento("USP_ACTCOMPRALOTE")

            Return True
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ActualizarLote")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarLote" & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Sends only the editable values of a detail line plus two flags. The derived amounts read by
    ''' ObtenerDetalleCompra, such as CostoNeto, MontoAlicuota and Subtotal, are not sent.
    ''' </summary>
    Public Function ActualizarDetalleCompra(_compraDet As EntidadNegocio.MMS.CompraDet) As Boolean

        Dim _accesoDatos As New Conexion.AccesoDatos
        Try
            _accesoDatos.AgregarParametro("@ICOMPRADET", _compraDet.Id, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BTROQUELADO", _compraDet.Troquelado, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ICANTIDADFAC", _compraDet.CantidadFacturada, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@ICANTIDADREC", _compraDet.CantidadRecibida, ParameterDirection.Input)
            ' The gross cost goes out under the name @NCOSTO, and the discount and tax rate under
            ' @DESCUENTO and @IVA, so the names differ from the columns they are read from.
            _accesoDatos.AgregarParametro("@NCOSTO", _compraDet.CostoBruto, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@DESCUENTO", _compraDet.Descuento, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@IVA", _compraDet.porcentajeIVA, ParameterDirection.Input)
            ' CostoEditado and CostoDolar are passed as flags alongside the cost; they are not
            ' loaded by ObtenerDetalleCompra, so the caller must set them before the call.
            _accesoDatos.AgregarParametro("@BCOSTOEDITADO", _compraDet.CostoEditado, ParameterDirection.Input)
            _accesoDatos.AgregarParametro("@BCOSTODOLAR", _compraDet.CostoDolar, ParameterDirection.Input)

            _accesoDatos.EjecutarProcedimiento("USP_ACTCOMPRADET2")

            Return True
        Catch ex As Exception
            Dim _Excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString() & ".ActualizarDetalleCompra")
            _Excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarDetalleCompra" & ex.Message)
        End Try
    End Function


End Class
