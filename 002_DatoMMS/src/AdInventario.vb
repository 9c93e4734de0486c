''' <summary>
''' Reads inventory data through stored procedures and maps each result row into business entities
''' or plain values. Every method follows the same sequence: it creates a fresh
''' Conexion.AccesoDatos, adds input parameters, runs one procedure, then walks the returned
''' IDataReader. The methods share no state, because each call builds its own access object, so they
''' can be called in any order. Any failure, including a missing column or a failed read, is logged
''' through Utilidad.Excepcion with the class and method name. It is then rethrown as an
''' ApplicationException whose message is "ERROR EN: " plus the method name, directly followed by
''' the original message.
''' </summary>
Public Class AdInventario

    ''' <summary>
    ''' Obtiene el inventario de un producto en especifico.
    ''' </summary>
    Public Function ObtenerInventario(ByVal idProducto As Integer, ByVal idLote As Integer, ByVal Precio As Decimal, ByVal idUbicacion As Integer) As List(Of EntidadNegocio.MMS.Inventario)
        Dim dr As IDataReader = Nothing
        Dim objConexion As New Conexion.AccesoDatos
        Try
            ' A zero argument is sent as DBNull.Value instead of 0. For example, idProducto = 0
            ' with idLote = 7 sends NULL for @IPRODUCTO and 7 for @ILOTE. IIf returns Object,
            ' which lets one expression carry either an Integer or DBNull.
            objConexion.AgregarParametro("@IPRODUCTO", IIf(idProducto = 0, DBNull.Value, idProducto), ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@ILOTE", IIf(idLote = 0, DBNull.Value, idLote), ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@NPRECIO", IIf(Precio = 0, DBNull.Value, Precio), ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@IUBICACION", IIf(idUbicacion = 0, DBNull.Value, idUbicacion), ParameterDirection.Input, 0)
            dr = objConexion.EjecutarProcedimiento("USP_CONINVENTARIO")

            Dim listainventario As New List(Of EntidadNegocio.MMS.Inventario)()
            Dim inventario As EntidadNegocio.MMS.Inventario = Nothing
            ' Each row builds a new Inventario with its own Producto, Lote, Almacen and Ubicacion
            ' objects, so no nested object is shared between list entries. When there are no rows,
            ' the method returns an empty list, not Nothing.
            While (dr.Read)
                inventario = New EntidadNegocio.MMS.Inventario()
                inventario.Producto = New EntidadNegocio.MMS.Producto()
                ' Columns are looked up by name through GetOrdinal, so their order in the result
                ' set does not matter. Each named column must exist and hold the type that the
                ' typed getter expects, otherwise the error lands in the Catch below.
                inventario.Producto.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                inventario.Producto.Descripcion = dr.GetString(dr.GetOrdinal("PRODUCTO"))
                inventario.Lote = New EntidadNegocio.MMS.Lote()
                inventario.Lote.Id = dr.GetInt32(dr.GetOrdinal("ILOTE"))
                inventario.Lote.Codigo = dr.GetString(dr.GetOrdinal("LOTE"))
                inventario.Almacen = New EntidadNegocio.MMS.Almacen()
                inventario.Almacen.Id = dr.GetInt32(dr.GetOrdinal("IALMACEN"))
                inventario.Almacen.Descripcion = dr.GetString(dr.GetOrdinal("ALMACEN"))
                inventario.Ubicacion = New EntidadNegocio.MMS.Ubicacion()
                inventario.Ubicacion.Id = dr.GetInt32(dr.GetOrdinal("IUBICACION"))
                inventario.Ubicacion.Descripcion = dr.GetString(dr.GetOrdinal("UBICACION"))
                inventario.Precio = dr.GetDecimal(dr.GetOrdinal("NPRECIO"))
                inventario.IdInventario = dr.GetInt32(dr.GetOrdinal("IINVENTARIO"))
                inventario.Cantidad = dr.GetInt32(dr.GetOrdinal("ICANTIDAD"))
                listainventario.Add(inventario)
            End While

            Return listainventario
        Catch ex As Exception
            Dim excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerInventario")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerInventario" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene la rotacion del inventario de un producto en especifico.
    ''' </summary>
    Public Function ObtenerRotacionInventario(ByVal idProducto As Integer) As List(Of EntidadNegocio.MMS.RotacionInventario)
        Dim dr As IDataReader = Nothing
        Dim objConexion As New Conexion.AccesoDatos
        Try
            ' The same zero-to-DBNull rule as in ObtenerInventario applies to the single product
            ' filter.
            objConexion.AgregarParametro("@IPRODUCTO", IIf(idProducto = 0, DBNull.Value, idProducto), ParameterDirection.Input, 0)
            dr = objConexion.EjecutarProcedimiento("USP_CONPRODUCTOROTACION")

            Dim listainventario As New List(Of EntidadNegocio.MMS.RotacionInventario)()
            Dim inventario As EntidadNegocio.MMS.RotacionInventario = Nothing
            While (dr.Read)
                inventario = New EntidadNegocio.MMS.RotacionInventario()
                inventario.Producto = New EntidadNegocio.MMS.Producto()
                inventario.Producto.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                inventario.Producto.Descripcion = dr.GetString(dr.GetOrdinal("VDESCRIPCION"))
                ' Unlike ObtenerInventario, lot, warehouse and location arrive here as plain
                ' description strings rather than nested entities. The entering, leaving and stock
                ' quantities are read straight from the procedure without being recomputed.
                inventario.Lote = dr.GetString(dr.GetOrdinal("LOTE"))
                inventario.Almacen = dr.GetString(dr.GetOrdinal("ALMACEN"))
                inventario.Ubicacion = dr.GetString(dr.GetOrdinal("UBICACION"))
                inventario.Precio = dr.GetDecimal(dr.GetOrdinal("NPRECIO"))
                inventario.Cantentrante = dr.GetInt32(dr.GetOrdinal("CANTENTRANTE"))
                inventario.Cantsaliente = dr.GetInt32(dr.GetOrdinal("CANTSALIENTE"))
                inventario.Existencia = dr.GetInt32(dr.GetOrdinal("EXISTENCIA"))
                listainventario.Add(inventario)
            End While

            Return listainventario
        Catch ex As Exception
            Dim excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerRotacionInventario")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerRotacionInventario" + ex.Message)
        End Try
    End Function

    Public Function ExisteInventario(ByVal idProducto As Integer, ByVal idUbicacion As Integer, ByVal idLote As Integer) As String
        Dim resultado As String = String.Empty
        Dim dr As IDataReader = Nothing
        Dim objConexion As New Conexion.AccesoDatos
        Try
            ' Here the three ids are passed as given, so a zero is sent as 0 rather than converted
            ' to DBNull.
            objConexion.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@IUBICACION", idUbicacion, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@ILOTE", idLote, ParameterDirection.Input, 0)
            dr = objConexion.EjecutarProcedimiento("USP_CONEXISTEINVENTARIO")

            ' Only the first row's MENSAJE is read. If the reader is Nothing or has no rows, the
            ' method returns String.Empty.
            If Not dr Is Nothing AndAlso dr.Read() Then
                resultado = dr.GetString(dr.GetOrdinal("MENSAJE"))
            End If

            Return resultado
        Catch ex As Exception
            Dim excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ExisteInventario")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ExisteInventario" + ex.Message)
        End Try
    End Function

    Public Function CantidadProductoDetallado(ByVal idProducto As Integer, ByVal ilote As Integer, ByVal iubicacion As Integer) As Integer
        Dim dr As IDataReader = Nothing
        Dim objConexion As New Conexion.AccesoDatos
        Try
            objConexion.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@ILOTE", ilote, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@IUBICACION", iubicacion, ParameterDirection.Input, 0)
            dr = objConexion.EjecutarProcedimiento("USP_CONEXISTENCIAPRODINV")
            ' An Inventario is created only to hold the quantity. When no row comes back, the
            ' method returns whatever Cantidad holds on a new Inventario.
            Dim existencia As New EntidadNegocio.MMS.Inventario()
            If dr.Read Then
                existencia.Cantidad = dr.GetInt32(dr.GetOrdinal("ICANTIDAD"))
            End If
            Return existencia.Cantidad
        Catch ex As Exception
            Dim excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".CantidadProductoDetallado")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: CantidadProductoDetallado" + ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Obtiene los años con datos registrados
    ''' </summary>
    Public Function ObtenerUltimosDiezAños() As List(Of Int32)
        Dim dr As IDataReader = Nothing
        Dim objConexion As New Conexion.AccesoDatos
        Try
            ' No parameters are added before this call. Each row contributes its AÑO value in the
            ' order the procedure returns them, and nothing here limits the count to ten.
            dr = objConexion.EjecutarProcedimiento("USP_CONFECHAAÑO")
            Dim ResultadoDatos As New List(Of Int32)()
            Dim objDatoAnualInventario As Int32 = 0
            While (dr.Read)
                objDatoAnualInventario = dr.GetInt32(dr.GetOrdinal("AÑO"))
                ResultadoDatos.Add(objDatoAnualInventario)
            End While

            Return ResultadoDatos
        Catch ex As Exception
            Dim excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerUltimosDiezAños")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerUltimosDiezAños" + ex.Message)
        End Try
    End Function
End Class
