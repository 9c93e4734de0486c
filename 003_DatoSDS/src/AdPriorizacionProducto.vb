' Lists products with their priority and saves changed priorities as a single XML payload. It
' follows the same pattern as AdOrdenPuntoVenta: a new AccesoDatos per call and one stored
' procedure per method. Failures are logged and then rethrown as an ApplicationException with the
' original message appended. The two methods share no state.
Imports Dato.Conexion
Imports EntidadNegocio.SDS
Imports EntidadNegocio.General
Imports EntidadNegocio.FMS

Public Class AdPriorizacionProducto

#Region " Constructors "

    Public Sub New()

    End Sub

#End Region

#Region " Metodos Generador "

    ''' <summary>
    ''' One PriorizacionProducto is built per row, in the procedure's order. If there are no rows,
    ''' the result is an empty list.
    ''' </summary>
    Public Function ObtenerPriorizacionProductos() As List(Of PriorizacionProducto)
        Dim _Resultado As List(Of PriorizacionProducto)
        Dim _dataReader As IDataReader = Nothing
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos
        Try
            _dataReader = _AccesoDatos.EjecutarProcedimiento("USP_CONPRIORIZACIONPRODUCTO")
            Dim _OrdenPuntosVentas As New List(Of PriorizacionProducto)
            While _dataReader.Read
                Dim _PriorizacionProducto As New PriorizacionProducto
                _PriorizacionProducto.Codigo = _dataReader.GetInt32(_dataReader.GetOrdinal("IPRODUCTO"))
                _PriorizacionProducto.Descripcion = _dataReader.GetString(_dataReader.GetOrdinal("VDESCRIPCION"))
                ' IPRIORIDAD is read untyped and converted with CInt, so integer, smallint or
                ' decimal columns all work. CInt rounds halves to even, so a stored 2.5 becomes 2
                ' and 3.5 becomes 4. A null value throws, and the Catch block logs and rethrows
                ' it.
                _PriorizacionProducto.Prioridad = CInt(_dataReader.GetValue(_dataReader.GetOrdinal("IPRIORIDAD")))
                _OrdenPuntosVentas.Add(_PriorizacionProducto)
            End While
            _Resultado = _OrdenPuntosVentas
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString() & ".ObtenerPriorizacionProductos")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerPriorizacionProductos" + ex.Message)
        Finally
            ' The reader is closed on both paths, before the method returns or rethrows.
            If _dataReader IsNot Nothing Then _dataReader.Close()
        End Try
        Return _Resultado
    End Function

    Public Function ActualizarPriorizacionProducto(ByVal xElement As XElement) As Boolean
        Dim _Resultado As Boolean
        Dim _AccesoDatos As New Dato.Conexion.AccesoDatos
        Try
            _AccesoDatos.AgregarParametro("@DATOS", xElement.ToString, ParameterDirection.Input, 0)
            _AccesoDatos.EjecutarProcedimiento("USP_ACT_PRIORIZACIONPRODUCTOXML")
            _Resultado = True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(ToString() & ".ActualizarPriorizacionProducto")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarPriorizacionProducto" + ex.Message)
        End Try
        Return _Resultado
    End Function


#End Region

End Class
