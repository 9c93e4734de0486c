' Reads and writes daily cash-register closings (Z reports) through stored procedures. Each method
' builds its own AccesoDatos, adds named parameters and runs one procedure, so no state is shared
' between calls and no call order is required. Writes report success. Reads map only the first
' returned row into a CierreDiario. Any failure is logged through Excepcion, tagged with the class
' and method name, then rethrown as an ApplicationException.
Imports System.Data
Imports System.Data.SqlClient

Imports Dato.Conexion
Imports EntidadNegocio.SDS
Imports EntidadNegocio.General
Imports Utilidad.Excepcion

Public Class AdCierreDiario

#Region "Métodos de Acceso a Datos"
    ''' <summary>
    ''' The True result is reached only after the procedure runs without throwing, because a failure
    ''' throws instead of returning. A CierreDiario whose Caja or Usuario is Nothing fails while the
    ''' parameters are built, inside the Try, so it is also logged and wrapped.
    ''' </summary>
    Public Function Guardar(ByVal _cierrediario As CierreDiario, ByVal _icola As Integer) As Boolean
        Dim accesodatos As New AccesoDatos()
        Dim resp_bool As Boolean

        Try

            accesodatos.AgregarParametro("@ICAJA", _cierrediario.Caja.NumeroCaja)
            accesodatos.AgregarParametro("@IUSUARIO", _cierrediario.Usuario.Codigo)
            accesodatos.AgregarParametro("@DFECHACIERRE", _cierrediario.FechaCierre)
            accesodatos.AgregarParametro("@INUMEROZ", _cierrediario.NumeroReporteZ)
            accesodatos.AgregarParametro("@ICOLA", _icola)

            accesodatos.EjecutarProcedimiento("USP_INCCAJACIERREZ")
            resp_bool = True
        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString() + ".Guardar")
            objError.RegistrarExcepcion(ex)
            ' The method name and the original message are joined with no separator, so a database
            ' message "Timeout expired" becomes "ERROR EN: GuardarTimeout expired".
            Throw New ApplicationException("ERROR EN: Guardar" + ex.Message)
        Finally

        End Try

        Return resp_bool
    End Function
    ''' <summary>
    ''' Returns the ULTIMOZ value of the first row, or 0 when the procedure returns no rows.
    ''' </summary>
    Public Function ObtenerUltimoZ(ByVal _iCaja As Integer) As Integer
        Dim dr As IDataReader = Nothing
        Dim accesodatos As New AccesoDatos()
        Dim _RangoFacA As Integer = 0
        Try


            accesodatos.AgregarParametro("@ICAJA", _iCaja)

            dr = accesodatos.EjecutarProcedimiento("USP_CONULTIMOZ")

            If dr.Read() Then
                ' The column is looked up by name, so its position in the result set does not
                ' matter. A DBNull value makes GetInt32 throw, and the Catch reports that as an
                ' ApplicationException.
                _RangoFacA = dr.GetInt32(dr.GetOrdinal("ULTIMOZ"))
            End If

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString() + ".ObtenerUltimoZ")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerUltimoZ" + ex.Message)
        Finally

        End Try

        Return _RangoFacA
    End Function

    'Obtener Item
    Public Function ObtenerItem(ByVal _numerocaja As Integer, ByVal _fechacierre As Date) As CierreDiario
        Dim fabrica As New AccesoDatos()
        Dim item As CierreDiario = Nothing
        Try


            ' All eight parameters are sent. Only @ICAJA and @DFECHACIERRE carry values, and the
            ' rest go as database NULL.
            fabrica.AgregarParametro("@ICIERREDIARIO", DBNull.Value)
            fabrica.AgregarParametro("@ICAJA", _numerocaja)
            fabrica.AgregarParametro("@IUSUARIO", DBNull.Value)
            fabrica.AgregarParametro("@VSERIE", DBNull.Value)
            fabrica.AgregarParametro("@VESTACION", DBNull.Value)
            fabrica.AgregarParametro("@INUMEROZ", DBNull.Value)
            fabrica.AgregarParametro("@DFECHACIERRE", _fechacierre)
            fabrica.AgregarParametro("@DFECHAREGISTRO", DBNull.Value)

            Dim dr As IDataReader = fabrica.EjecutarProcedimiento("USP_CONCAJACIERREZ")
            If dr.Read() Then
                item = New CierreDiario
            End If

            Return item


        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString() + ".ObtenerItem")
            objError.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerItem" + ex.Message)


        End Try


    End Function


    'Obtener Items
    Public Function ObtenerItems() As List(Of CierreDiario)
        ' The list is created before the Try, so when there are no rows the caller gets an empty
        ' list rather than Nothing.
        Dim fabrica As New AccesoDatos()
        Dim col As New List(Of CierreDiario)


        Try

            ' Twelve parameters are sent to USP_CONCAJABITACORA, and every one of them is database
            ' NULL.
            fabrica.AgregarParametro("@ICAJABITACORA", DBNull.Value)
            fabrica.AgregarParametro("@IUSUARIO", DBNull.Value)
            fabrica.AgregarParametro("@VREFERENCIA", DBNull.Value)
            fabrica.AgregarParametro("@VDESCRIPCION", DBNull.Value)

            fabrica.AgregarParametro("@ICAJA", DBNull.Value)
            fabrica.AgregarParametro("@VESTACION", DBNull.Value)
            fabrica.AgregarParametro("@DFECHAINI", DBNull.Value)
            fabrica.AgregarParametro("@DFECHAFIN", DBNull.Value)
            fabrica.AgregarParametro("@IFACTURAINICIAL", DBNull.Value)
            fabrica.AgregarParametro("@IFACTURAFINAL", DBNull.Value)
            fabrica.AgregarParametro("@CESTATUS", DBNull.Value)
            fabrica.AgregarParametro("@BACTIVO", DBNull.Value)


            Dim dr As IDataReader = fabrica.EjecutarProcedimiento("USP_CONCAJABITACORA")

            ' This is an If, not a loop, so at most one row is read and the list holds zero or one
            ' CierreDiario with no row values copied in.
            If dr.Read Then

                Dim cierre As New CierreDiario

                col.Add(cierre)
                cierre = Nothing

            End If

            Return col

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString() + ".ObtenerItems")
            objError.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerItems" + ex.Message)


        End Try


    End Function

    ''' <summary>
    ''' Sends the same all-NULL parameter set to the same procedure as the parameterless overload.
    ''' It returns the same zero-or-one element list.
    ''' </summary>
    Public Function ObtenerItems(ByVal _textoabuscar As Object, ByVal _buscarpor As EnumBuscarPor.CierreCaja) As List(Of CierreDiario)
        Dim fabrica As New AccesoDatos()
        Dim col As New List(Of CierreDiario)


        Try

            fabrica.AgregarParametro("@ICAJABITACORA", DBNull.Value)
            fabrica.AgregarParametro("@IUSUARIO", DBNull.Value)
            fabrica.AgregarParametro("@VREFERENCIA", DBNull.Value)
            fabrica.AgregarParametro("@VDESCRIPCION", DBNull.Value)

            fabrica.AgregarParametro("@ICAJA", DBNull.Value)
            fabrica.AgregarParametro("@VESTACION", DBNull.Value)
            fabrica.AgregarParametro("@DFECHAINI", DBNull.Value)
            fabrica.AgregarParametro("@DFECHAFIN", DBNull.Value)
            fabrica.AgregarParametro("@IFACTURAINICIAL", DBNull.Value)
            fabrica.AgregarParametro("@IFACTURAFINAL", DBNull.Value)
            fabrica.AgregarParametro("@CESTATUS", DBNull.Value)
            fabrica.AgregarParametro("@BACTIVO", DBNull.Value)


            Dim dr As IDataReader = fabrica.EjecutarProcedimiento("USP_CONCAJABITACORA")

            ' Only the first row is examined. Any later rows the procedure returns are not added.
            If dr.Read Then

                Dim cierre As New CierreDiario

                col.Add(cierre)
                cierre = Nothing

            End If

            Return col

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString() + ".ObtenerItems")
            objError.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerItems" + ex.Message)


        End Try


    End Function

    ''' <summary>
    ''' Unlike ObtenerItem, this maps the register number, closing date, user code, Z number and
    ''' fiscal series from the first row. It returns Nothing when no closing exists for that
    ''' register and date.
    ''' </summary>
    Public Function ObtenerCierrePorCajaYFecha(ByVal _numerocaja As Integer, ByVal _fecha As Date) As CierreDiario
        Dim dr As IDataReader = Nothing
        Dim accesodatos As New AccesoDatos()
        Dim _CierreDiario As CierreDiario = Nothing
        Try
            accesodatos.AgregarParametro("@ITIPOVAL", 2)
            accesodatos.AgregarParametro("@ICAJA", _numerocaja)
            accesodatos.AgregarParametro("@DFECHACIERRE", _fecha)

            dr = accesodatos.EjecutarProcedimiento("USP_VALCAJACIERREZ")

            If dr.Read() Then
                _CierreDiario = New CierreDiario
                ' Caja and Usuario are created before their properties are set. Assigning
                ' NumeroCaja or Codigo on a Nothing reference would throw.
                _CierreDiario.Caja = New Caja
                _CierreDiario.Caja.NumeroCaja = dr.GetInt32(dr.GetOrdinal("ICAJA"))
                _CierreDiario.FechaCierre = dr.GetDateTime(dr.GetOrdinal("DFECHACIERRE"))
                _CierreDiario.Usuario = New EntidadNegocio.RALBETO.Usuario
                _CierreDiario.Usuario.Codigo = dr.GetInt32(dr.GetOrdinal("IUSUARIO"))
                _CierreDiario.NumeroReporteZ = dr.GetInt32(dr.GetOrdinal("INUMEROZ"))
                ' Each column is read with a typed getter, so a DBNull in any of these six columns
                ' throws, and the Catch turns that into an ApplicationException.
                _CierreDiario.Serie = dr.GetString(dr.GetOrdinal("VSERIEFISCAL"))
            End If

        Catch ex As Exception
            Dim objError As New Excepcion(Me.ToString() + ".ObtenerCierrePorCajaYFecha")
            objError.RegistrarExcepcion(ex)

            Throw New ApplicationException("ERROR EN: ObtenerCierrePorCajaYFecha" + ex.Message)
        Finally

        End Try

        Return _CierreDiario
    End Function

#End Region

End Class
