' Reads and writes purchase order headers and detail lines, provider lists, provider inventory and
' the provider web service entry through stored procedures. Each method creates its own
' AccesoDatos, adds named parameters, runs one procedure, maps reader rows by column name onto
' entity objects and disposes the AccesoDatos in Finally. The order id that CrearOrden returns is
' the value the detail, status and delete methods take as @IORDENCOMPRA. Any failure is logged
' through Excepcion and rethrown as an ApplicationException whose message is the method name
' followed directly by the original message.
Imports System.Xml.Linq

Imports EntidadNegocio
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS

Imports Dato.Conexion

Imports Utilidad.Excepcion

''' <summary>
''' Has no fields, so no state carries over between calls.
''' </summary>
Public Class AdOrdenCompra3
    ''' <summary>
    ''' Returns one Proveedor per row of USP_OC_CONPROVEEDOR, in reader order; an empty result gives
    ''' an empty list, not Nothing.
    ''' </summary>
    Public Function ObtenerProveedores() As List(Of EntidadNegocio.MMS.Proveedor)
        Dim dr As IDataReader = Nothing
        Dim datos As New AccesoDatos
        Try
            Dim lista As New List(Of EntidadNegocio.MMS.Proveedor)
            ' This first instance is never added; each loop pass replaces it with a fresh object,
            ' so every list entry is a distinct Proveedor.
            Dim item As New EntidadNegocio.MMS.Proveedor

            dr = datos.EjecutarProcedimiento("USP_OC_CONPROVEEDOR")
            While dr.Read
                item = New EntidadNegocio.MMS.Proveedor
                item.Id = dr.GetInt32(dr.GetOrdinal("IPROVEEDOR"))
                ' GetString and GetInt32 do not accept DBNull, so a NULL id or description fails
                ' the whole call instead of skipping the row.
                item.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                lista.Add(item)
            End While
            ObtenerProveedores = lista
        Catch ex As Exception
            ' Logs the original exception, then throws a new ApplicationException carrying only
            ' its message text; the original is not attached as InnerException.
            Dim objError As New Excepcion(Me.ToString & ".ObtenerProveedores")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerProveedores" & ex.Message)
        Finally
            ' Runs on success and on failure, so the AccesoDatos is disposed even when mapping a
            ' row throws.
            datos.Dispose()
        End Try
    End Function
    Public Function ObtenerInventarioProveedor(ByVal _iProducto As Integer) As List(Of EntidadNegocio.MMS.InventarioProveedor2)
        Dim dr As IDataReader = Nothing
        Dim datos As New AccesoDatos
        Try
            Dim lista As New List(Of EntidadNegocio.MMS.InventarioProveedor2)
            Dim item As New EntidadNegocio.MMS.InventarioProveedor2

            datos.AgregarParametro("@IPRODUCTO", _iProducto, ParameterDirection.Input)
            datos.AgregarParametro("@IPROVEEDOR", DBNull.Value, ParameterDirection.Input)
            datos.AgregarParametro("@DESCRIPCION", DBNull.Value, ParameterDirection.Input)
            dr = datos.EjecutarProcedimiento("USP_OC_CONINVENTARIOPROVEEDOR")
            While dr.Read
                item = New EntidadNegocio.MMS.InventarioProveedor2
                item.ProveedorID = dr.GetInt32(dr.GetOrdinal("IPROVEEDOR"))
                item.ProveedorDescripcion = dr.GetString(dr.GetOrdinal("VPROVEEDOR"))
                item.ProductoID = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                item.ProductoDescripcion = dr.GetString(dr.GetOrdinal("VPRODUCTO"))
                ' Costs and discounts use GetDecimal, so these columns must come back as decimal
                ' values; a NULL or a differently typed column throws.
                item.CostoNeto = dr.GetDecimal(dr.GetOrdinal("NCOSTONETO"))
                item.CostoBruto = dr.GetDecimal(dr.GetOrdinal("NCOSTOBRUTO"))
                item.Inventario = dr.GetInt32(dr.GetOrdinal("IINVENTARIO"))
                item.DctoAdi = dr.GetDecimal(dr.GetOrdinal("NDCTO"))
                item.DctoUfi = dr.GetDecimal(dr.GetOrdinal("NDCTOUFI"))
                item.DctoEmp = dr.GetDecimal(dr.GetOrdinal("NDCTOEMP"))
                ' The integer columns from here on are read with GetInt32 and must be non-NULL.
                item.CantidadEmp = dr.GetInt32(dr.GetOrdinal("CANTIDADEMP"))
                item.DiasCred = dr.GetInt32(dr.GetOrdinal("IDIAS"))
                item.Umf = dr.GetInt32(dr.GetOrdinal("IUMF"))
                item.Original = dr.GetInt32(dr.GetOrdinal("IORIGINAL"))
                item.CodigoDiasProm = dr.GetInt32(dr.GetOrdinal("IIDPROMODIAS"))
                item.MinimoDiasProm = dr.GetInt32(dr.GetOrdinal("ICANTIDADDIAS"))
                item.Fabricante = dr.GetString(dr.GetOrdinal("VFABRICANTE"))
                item.PrincipioActivo = dr.GetString(dr.GetOrdinal("VPRINCIPIOACTIVO"))
                item.DctoCom = dr.GetDecimal(dr.GetOrdinal("NDCTOCOM"))
                item.Existencia = dr.GetInt32(dr.GetOrdinal("ICANTIDADFARM"))
                item.CodBarraPro = dr.GetString(dr.GetOrdinal("VCODBARRA"))
                lista.Add(item)
            End While
            ObtenerInventarioProveedor = lista
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerInventarioProveedor")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerInventarioProveedor" & ex.Message)
        Finally
            datos.Dispose()
        End Try
    End Function
    Public Function ObtenerInventarioProveedor(ByVal _iProveedor As Integer, ByVal _descripcion As String) As List(Of EntidadNegocio.MMS.InventarioProveedor2)
        Dim dr As IDataReader = Nothing
        Dim datos As New AccesoDatos
        Try
            Dim lista As New List(Of EntidadNegocio.MMS.InventarioProveedor2)
            Dim item As New EntidadNegocio.MMS.InventarioProveedor2

            datos.AgregarParametro("@IPRODUCTO", DBNull.Value, ParameterDirection.Input)
            datos.AgregarParametro("@IPROVEEDOR", _iProveedor, ParameterDirection.Input)
            datos.AgregarParametro("@DESCRIPCION", _descripcion, ParameterDirection.Input)
            dr = datos.EjecutarProcedimiento("USP_OC_CONINVENTARIOPROVEEDOR")
            While dr.Read
                item = New EntidadNegocio.MMS.InventarioProveedor2
                item.ProveedorID = dr.GetInt32(dr.GetOrdinal("IPROVEEDOR"))
                item.ProveedorDescripcion = dr.GetString(dr.GetOrdinal("VPROVEEDOR"))
                item.ProductoID = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                item.ProductoDescripcion = dr.GetString(dr.GetOrdinal("VPRODUCTO"))
                item.CostoNeto = dr.GetDecimal(dr.GetOrdinal("NCOSTONETO"))
                item.CostoBruto = dr.GetDecimal(dr.GetOrdinal("NCOSTOBRUTO"))
                item.Inventario = dr.GetInt32(dr.GetOrdinal("IINVENTARIO"))
                item.DctoAdi = dr.GetDecimal(dr.GetOrdinal("NDCTO"))
                item.DctoUfi = dr.GetDecimal(dr.GetOrdinal("NDCTOUFI"))
                item.DctoEmp = dr.GetDecimal(dr.GetOrdinal("NDCTOEMP"))
                item.CantidadEmp = dr.GetInt32(dr.GetOrdinal("CANTIDADEMP"))
                item.DiasCred = dr.GetInt32(dr.GetOrdinal("IDIAS"))
                item.Umf = dr.GetInt32(dr.GetOrdinal("IUMF"))
                item.Original = dr.GetInt32(dr.GetOrdinal("IORIGINAL"))
                item.CodigoDiasProm = dr.GetInt32(dr.GetOrdinal("IIDPROMODIAS"))
                item.MinimoDiasProm = dr.GetInt32(dr.GetOrdinal("ICANTIDADDIAS"))
                item.Fabricante = dr.GetString(dr.GetOrdinal("VFABRICANTE"))
                item.PrincipioActivo = dr.GetString(dr.GetOrdinal("VPRINCIPIOACTIVO"))
                item.DctoCom = dr.GetDecimal(dr.GetOrdinal("NDCTOCOM"))
                item.Existencia = dr.GetInt32(dr.GetOrdinal("ICANTIDADFARM"))
                item.CodBarraPro = dr.GetString(dr.GetOrdinal("VCODBARRA"))
                lista.Add(item)
            End While
            ObtenerInventarioProveedor = lista
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerInventarioProveedor")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerInventarioProveedor" & ex.Message)
        Finally
            datos.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Sends the header fields to USP_OC_ACTORDENCOMPRACAB and returns the IORDENCOMPRA of the
    ''' first row it yields, or 0 when it yields none. _Orden is ByRef but is not modified, so the
    ''' caller must keep the returned id itself.
    ''' </summary>
    Public Function CrearOrden(ByRef _Orden As EntidadNegocio.MMS.OrdenCompraCab3) As Integer
        Dim dr As IDataReader = Nothing
        Dim datos As New AccesoDatos
        Dim iid As Integer = 0
        Try
            datos.AgregarParametro("@IORDENCOMPRA", _Orden.Id, ParameterDirection.Input)
            ' _Orden.Proveedor must be set; a Nothing provider raises NullReferenceException,
            ' which is logged and rethrown like a database error.
            datos.AgregarParametro("@IPROVEEDOR", _Orden.Proveedor.Id, ParameterDirection.Input)
            datos.AgregarParametro("@BFALLA", _Orden.Falla, ParameterDirection.Input)
            datos.AgregarParametro("@BREPOSICION", _Orden.Reposicion, ParameterDirection.Input)
            datos.AgregarParametro("@IPROMDIAS", _Orden.PromedioDias, ParameterDirection.Input)
            datos.AgregarParametro("@IDIAS", _Orden.DiasSugerido, ParameterDirection.Input)
            dr = datos.EjecutarProcedimiento("USP_OC_ACTORDENCOMPRACAB")
            If dr.Read Then
                iid = dr.GetInt32(dr.GetOrdinal("IORDENCOMPRA"))
            End If
            CrearOrden = iid
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".CrearOrden")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: CrearOrden" & ex.Message)
        Finally
            datos.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Always returns an object: with no matching row the result is a freshly constructed
    ''' OrdenCompraCab3 with default values, so Nothing cannot be used to detect a missing order.
    ''' </summary>
    Public Function ObtenerOrden(ByVal _idOrden As Integer) As EntidadNegocio.MMS.OrdenCompraCab3
        Dim dr As IDataReader = Nothing
        Dim datos As New AccesoDatos
        Try
            Dim item As New OrdenCompraCab3
            datos.AgregarParametro("@IORDENCOMPRA", _idOrden, ParameterDirection.Input)
            dr = datos.EjecutarProcedimiento("USP_OC_CONORDENCOMPRACAB")
            If dr.Read Then
                item.Id = dr.GetInt32(dr.GetOrdinal("IORDENCOMPRA"))
                ' DFECHA is read with GetString, so the procedure must return the date already as
                ' text.
                item.Fecha = dr.GetString(dr.GetOrdinal("DFECHA"))
                ' Writes into item.Proveedor directly, which depends on Proveedor being
                ' non-Nothing right after OrdenCompraCab3 is constructed.
                item.Proveedor.Id = dr.GetInt32(dr.GetOrdinal("IPROVEEDOR"))
                item.Proveedor.Descripcion = dr.GetString(dr.GetOrdinal("VPROVEEDOR"))
                ' GetValue returns Object, so BFALLA and BREPOSICION are converted at run time to
                ' whatever types the properties declare.
                item.Falla = dr.GetValue(dr.GetOrdinal("BFALLA"))
                item.Reposicion = dr.GetValue(dr.GetOrdinal("BREPOSICION"))
                item.PromedioDias = dr.GetInt32(dr.GetOrdinal("IPROMDIAS"))
                item.DiasSugerido = dr.GetInt32(dr.GetOrdinal("IDIAS"))
                ' TESTATUS is stored as a plain integer; GrabarOrden sends a status under the same
                ' parameter name from an EstadoOrdenCompra value.
                item.Estatus = dr.GetInt32(dr.GetOrdinal("TESTATUS"))

            End If
            ObtenerOrden = item
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerOrden")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerOrden" & ex.Message)
        Finally
            datos.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Sends all product lines at once as the XML text of _productos. Returns True on success;
    ''' every failure throws, so False is never returned.
    ''' </summary>
    Public Function AgregarProductos(ByVal _idOrden As Integer, ByVal _productos As XElement) As Boolean
        Dim datos As New AccesoDatos
        Try
            datos.AgregarParametro("@IORDENCOMPRA", _idOrden, ParameterDirection.Input)
            datos.AgregarParametro("@PRODUCTOS", _productos.ToString, ParameterDirection.Input)
            ' The reader returned here is not read; only the procedure's effect on the data is
            ' used.
            datos.EjecutarProcedimiento("USP_OC_ACTORDENCOMPRADET")
            AgregarProductos = True
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".AgregarProductos")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: AgregarProductos" & ex.Message)
        Finally
            datos.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Only the XML is sent, with no order id, so the elements themselves carry whatever the
    ''' procedure needs to find the lines to remove.
    ''' </summary>
    Public Function EliminarProductos(ByVal _productos As XElement) As Boolean
        Dim datos As New AccesoDatos
        Try
            datos.AgregarParametro("@PRODUCTOS", _productos.ToString, ParameterDirection.Input)
            datos.EjecutarProcedimiento("USP_OC_ELIORDENCOMPRADET")
            EliminarProductos = True
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".EliminarProductos")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: EliminarProductos" & ex.Message)
        Finally
            datos.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Deletes an order header by id; like the other write methods it returns True or throws.
    ''' </summary>
    Public Function EliminarOrden(ByVal _iOrdenCompra As Integer) As Boolean
        Dim datos As New AccesoDatos
        Try
            datos.AgregarParametro("@IORDENCOMPRA", _iOrdenCompra, ParameterDirection.Input)
            datos.EjecutarProcedimiento("USP_OC_ELIORDENCOMPRACAB")
            EliminarOrden = True
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".EliminarOrden")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: EliminarOrden" & ex.Message)
        Finally
            datos.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Maps every detail row of an order, including prices, stock, transit, provider stock and
    ''' discount columns; an order without lines gives an empty list.
    ''' </summary>
    Public Function ObtenerDetalle(ByVal idOrden As Integer) As List(Of EntidadNegocio.MMS.OrdenCompraDet3)
        Dim dr As IDataReader = Nothing
        Dim datos As New AccesoDatos
        Try
            Dim lista As New List(Of EntidadNegocio.MMS.OrdenCompraDet3)
            Dim item As New EntidadNegocio.MMS.OrdenCompraDet3
            datos.AgregarParametro("@IORDENCOMPRA", idOrden, ParameterDirection.Input)
            dr = datos.EjecutarProcedimiento("USP_OC_CONORDENCOMPRADET")
            While dr.Read
                item = New EntidadNegocio.MMS.OrdenCompraDet3
                item.Id = dr.GetInt32(dr.GetOrdinal("IDETALLE"))
                item.IdOrden = dr.GetInt32(dr.GetOrdinal("IORDENCOMPRA"))
                ' BNUEVO, BMANUAL and BANOMALIA go through GetValue and run-time conversion, while
                ' the numeric and text columns use typed getters that reject NULL.
                item.Nuevo = dr.GetValue(dr.GetOrdinal("BNUEVO"))
                item.IdOrden = dr.GetInt32(dr.GetOrdinal("IORDENCOMPRA"))
                item.ProductoId = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                item.ProductoDescripcion = dr.GetString(dr.GetOrdinal("VPRODUCTO"))
                item.ProveedorId = dr.GetInt32(dr.GetOrdinal("IPROVEEDOR"))
                item.ProveedorDescripcion = dr.GetString(dr.GetOrdinal("VPROVEEDOR"))
                item.Cantidad = dr.GetInt32(dr.GetOrdinal("ICANTIDAD"))
                item.Sugerido = dr.GetInt32(dr.GetOrdinal("ICANTIDADSUGERIDA"))
                item.CostoP = dr.GetDecimal(dr.GetOrdinal("COSTOP"))
                item.PrecioP = dr.GetDecimal(dr.GetOrdinal("PRECIOP"))
                item.PrecioF = dr.GetDecimal(dr.GetOrdinal("PRECIOF"))
                item.Existencia = dr.GetInt32(dr.GetOrdinal("EXISTENCIA"))
                item.Transito = dr.GetInt32(dr.GetOrdinal("ITRANSITO"))
                item.Manual = dr.GetValue(dr.GetOrdinal("BMANUAL"))
                item.Anomalia = dr.GetValue(dr.GetOrdinal("BANOMALIA"))
                item.ReferenciaProveedor = dr.GetString(dr.GetOrdinal("VREFERENCIAPROV"))
                item.ExistenciaProv = dr.GetInt32(dr.GetOrdinal("IINVENTARIO"))
                item.DiasCredito = dr.GetInt32(dr.GetOrdinal("IDIAS"))
                item.CantidadEmp = dr.GetInt32(dr.GetOrdinal("CANTIDADEMP"))
                item.DctoUfi = dr.GetDecimal(dr.GetOrdinal("NDCTOUFI"))
                item.DctoCom = dr.GetDecimal(dr.GetOrdinal("NDCTOCOM"))
                item.DctoAdic = dr.GetDecimal(dr.GetOrdinal("NDCTOADI"))
                item.DctoEmp = dr.GetDecimal(dr.GetOrdinal("NDCTOEMP"))
                item.CostoF = dr.GetDecimal(dr.GetOrdinal("NCOSTO"))
                lista.Add(item)
            End While
            ObtenerDetalle = lista
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerDetalle")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerDetalle" & ex.Message)
        Finally
            datos.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Sets the order's final status through USP_OC_ACTORDENCOMPRACABFINAL; the enum reaches the
    ''' database as the integer returned by its GetHashCode.
    ''' </summary>
    Public Function GrabarOrden(ByVal idOrden As Integer, ByVal _estatusOrden As EntidadNegocio.General.EnumEstatus.EstadoOrdenCompra) As Boolean
        Dim datos As New AccesoDatos
        Try
            datos.AgregarParametro("@IORDENCOMPRA", idOrden, ParameterDirection.Input)
            datos.AgregarParametro("@TESTATUS", _estatusOrden.GetHashCode, ParameterDirection.Input)
            datos.EjecutarProcedimiento("USP_OC_ACTORDENCOMPRACABFINAL")
            GrabarOrden = True
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".GrabarOrden")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GrabarOrden" & ex.Message)
        Finally
            datos.Dispose()
        End Try
    End Function
    Public Function ActualizarSugerido(ByVal _ordenCompra As EntidadNegocio.MMS.OrdenCompraCab3) As Boolean
        Dim datos As New AccesoDatos
        Try
            datos.AgregarParametro("@IORDENCOMPRA", _ordenCompra.Id, ParameterDirection.Input)
            datos.AgregarParametro("@IPROVEEDOR", _ordenCompra.Proveedor.Id, ParameterDirection.Input)
            datos.AgregarParametro("@BFALLA", _ordenCompra.Falla, ParameterDirection.Input)
            datos.AgregarParametro("@BREPOSICION", _ordenCompra.Reposicion, ParameterDirection.Input)
            datos.AgregarParametro("@IDIASPROMEDIO", _ordenCompra.PromedioDias, ParameterDirection.Input)
            datos.AgregarParametro("@IDIASSUGERIDO", _ordenCompra.DiasSugerido, ParameterDirection.Input)
            datos.EjecutarProcedimiento("USP_OC_ACTSUGERIDO")
            ActualizarSugerido = True
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ActualizarSugerido")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarSugerido" & ex.Message)
        Finally
            datos.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Lighter read than ObtenerDetalle: only ProductoId, ProductoDescripcion and Cantidad are
    ''' filled and every other OrdenCompraDet3 property keeps its default. The description comes
    ''' from VDESCRIPCION here, not VPRODUCTO.
    ''' </summary>
    Public Function ObtenerDetalleMonitor(ByVal IdOrden As Integer) As List(Of OrdenCompraDet3)
        Dim dr As IDataReader = Nothing
        Dim datos As New AccesoDatos
        Try

            Dim lista As New List(Of OrdenCompraDet3)
            datos.AgregarParametro("@IORDENCOMPRA", IdOrden, ParameterDirection.Input)
            dr = datos.EjecutarProcedimiento("USP_CONDETALLEMONITORORDENCOMPRA")
            While dr.Read
                ' Declared inside the loop, so each pass adds a new object.
                Dim item As New OrdenCompraDet3
                item.ProductoId = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                item.ProductoDescripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                item.Cantidad = dr.GetInt32(dr.GetOrdinal("ICANTIDAD"))
                lista.Add(item)
            End While
            ObtenerDetalleMonitor = lista

        Catch ex As Exception
            Dim objError As New Excepcion(ToString & ".ObtenerDetalleMonitor")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: .ObtenerDetalleMonitor" & ex.Message)
        Finally
            datos.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Reads only the first row of USP_CONPROVEEDORWEBSERVICE and ignores any further rows; with no
    ''' rows the caller gets a ProveedorWebService whose IdProveedor and UrlWebService keep their
    ''' default values.
    ''' </summary>
    Public Function ObtenerProveedorWebService() As EntidadNegocio.MMS.ProveedorWebService
        Dim dr As IDataReader = Nothing
        Dim datos As New AccesoDatos
        ' Created before Try so the same instance is returned whether or not a row is found.
        Dim item As New EntidadNegocio.MMS.ProveedorWebService()

        Try

            dr = datos.EjecutarProcedimiento("USP_CONPROVEEDORWEBSERVICE")
            If dr.Read Then
                item.IdProveedor = dr.GetInt32(dr.GetOrdinal("IPROVEEDOR"))
                item.UrlWebService = dr.GetString(dr.GetOrdinal("VURLWEBSERVICE"))
            End If
            ObtenerProveedorWebService = item
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString & ".ObtenerProveedorWebService")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: .ObtenerProveedorWebService" & ex.Message)
        Finally
            datos.Dispose()
        End Try
    End Function
End Class
