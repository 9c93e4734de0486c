' Stores product lots and reads list prices through stored procedures, using AccesoDatos from
' Dato.Conexion. Each method builds its own access object, adds input parameters and runs one
' procedure. Any failure is logged through Utilidad.Excepcion and rethrown as an
' ApplicationException.
Imports Dato.Conexion

Public Class AdLote

    ''' <summary>
    ''' Guarda el lote del producto en la base de datos
    ''' </summary>
    ''' <param name="_lote"></param>
    Public Function Guardar(ByVal _lote As EntidadNegocio.MMS.Lote) As Boolean
        Dim objConexion As New AccesoDatos
        Try
            ' Guardar takes the product id from the lot's own Id, whereas GuardarLote reads it
            ' from Producto.Id, so callers must fill the field that the chosen method reads.
            objConexion.AgregarParametro("@IPRODUCTO", _lote.Id, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@VLOTE", _lote.Codigo, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@DFECHAEXP", _lote.FechaExpiracion, ParameterDirection.Input, 0)
            objConexion.EjecutarProcedimiento("USP_INCPRODUCTOLOTE")
        Catch ex As Exception
            Dim excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".Guardar")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" + ex.Message)
        End Try
        ' True is returned whenever the procedure call does not throw. Any error leaves through
        ' the Throw above, so False is never returned.
        Return True
    End Function

    ''' <summary>
    ''' Obtiene el costo y precio de la lista de precio
    ''' </summary>
    ''' <param name="idProducto"></param>
    Public Function ObtenerPrecioLista(ByVal idProducto As Integer) As EntidadNegocio.MMS.Lote
        Dim dr As IDataReader = Nothing
        Dim objConexion As New AccesoDatos
        Try
            objConexion.AgregarParametro("@IPRODUCTO", idProducto, ParameterDirection.Input, 0)
            dr = objConexion.EjecutarProcedimiento("USP_CONPRECIOLISTA")
            Dim Lote As New EntidadNegocio.MMS.Lote()
            ' Only the first row is read. With no rows, the returned Lote keeps Producto as
            ' Nothing and Precio and Costo at their initial values.
            If (dr.Read) Then
                Lote.Producto = New EntidadNegocio.MMS.Producto()
                Lote.Producto.Id = dr.GetInt32(dr.GetOrdinal("IPRODUCTO"))
                Lote.Precio = dr.GetDecimal(dr.GetOrdinal("NPRECIO"))
                Lote.Costo = dr.GetDecimal(dr.GetOrdinal("NCOSTO"))
            End If
            Return Lote
        Catch ex As Exception
            Dim excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerPrecioLista")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerPrecioLista" + ex.Message)
        Finally
            ' The Finally closes the reader on both success and failure, after the return value or
            ' the exception has been produced.
            If dr IsNot Nothing Then dr.Close()
        End Try
    End Function

    Public Function GuardarLote(ByVal _lote As EntidadNegocio.MMS.Lote) As Boolean
        Dim objConexion As New AccesoDatos
        Try
            ' _lote.Producto must be set. If it is Nothing, the access to Id throws, and the error
            ' is logged and rethrown like any procedure failure.
            objConexion.AgregarParametro("@IPRODUCTO", _lote.Producto.Id, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@VLOTE", _lote.Codigo, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@VFECHAEXP", _lote.FechaExpira, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@NCOSTO", _lote.Costo, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@NPRECIO", _lote.Precio, ParameterDirection.Input, 0)
            objConexion.AgregarParametro("@BTROQUELADO", _lote.Troquelado, ParameterDirection.Input, 0)
            objConexion.EjecutarProcedimiento("USP_ACTPRODUCTOLOTE")
        Catch ex As Exception
            Dim excepcion As New Utilidad.Excepcion.Excepcion(Me.ToString & ".GuardarLote")
            excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarLote" + ex.Message)
        End Try
        Return True
    End Function

End Class
