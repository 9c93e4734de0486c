' Reads and writes cash-box opening records through stored procedures, mapping between database
' rows and AperturaCaja entities. Each method creates its own AccesoDatos, adds parameters in
' order, runs one procedure, and then either closes the returned reader at once or reads rows from
' it into entities. Saving picks its procedure from the two-letter Status code. The query methods
' turn the textual ESTATUS column back into the same codes, "AB", "BL" and "CE", so entities
' returned here can go straight back into Guardar. Every failure is logged through Excepcion and
' rethrown as an ApplicationException, so callers never get a False result or a raw provider
' exception.
Imports Dato.Conexion
Imports EntidadNegocio.SDS
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.General
Imports System.Data
Imports System.Xml.Linq
Imports System.Data.SqlClient
Imports Microsoft.SqlServer.Server
Imports Utilidad.Excepcion
''' <summary>
''' Holds no fields, so one instance can serve any number of calls; all state lives in the
''' AccesoDatos created inside each method.
''' </summary>
Public Class AdAperturaCaja
#Region "VARIABLES"
#End Region
#Region "================== [ METODOS GET - SET ] =================="

    Public Sub New()
    End Sub

#End Region
#Region "METODOS"
    ''' <summary>
    ''' Chooses the procedure from Status: "AB" inserts a new opening through USP_INCCAJABITACORA,
    ''' and "BL" or "CE" update an existing one through USP_MODCAJABITACORA, keyed by
    ''' NumeroApertura. Any other Status, Nothing included, matches no Case, so nothing runs and
    ''' True is still returned. UsuarioCajero must be set for the three handled codes, or reading
    ''' Codigo throws and is wrapped below.
    ''' </summary>
    Public Function Guardar(ByVal _aperturacaja As EntidadNegocio.SDS.AperturaCaja) As Boolean
        Dim oAccesoDatos As New Dato.Conexion.AccesoDatos()
        Try
            Select Case _aperturacaja.Status
                Case "AB"
                    ' An opening only needs the cashier, the box and the opening amount; the
                    ' procedure assigns the new ICAJABITACORA, which this method does not read
                    ' back.
                    oAccesoDatos.AgregarParametro("@IUSUARIO", _aperturacaja.UsuarioCajero.Codigo, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@ICAJA", _aperturacaja.NumeroCaja, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@NMONTO", _aperturacaja.MontoApertura, Data.ParameterDirection.Input)
                    ' The returned reader is closed at once because an insert produces no rows to
                    ' consume.
                    oAccesoDatos.EjecutarProcedimiento("USP_INCCAJABITACORA").Close()
                Case "BL", "CE"
                    ' Blocking and closing share one update call; the Status value itself, passed
                    ' as @CESTATUS, tells the procedure which of the two it is.
                    oAccesoDatos.AgregarParametro("@ICAJABITACORA", _aperturacaja.NumeroApertura, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@IUSUARIO", _aperturacaja.UsuarioCajero.Codigo, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@ICAJA", _aperturacaja.NumeroCaja, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@DFECHAFIN", _aperturacaja.FechaCierre, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@CESTATUS", _aperturacaja.Status, Data.ParameterDirection.Input)
                    ' BACTIVO is fixed at 1, so both a block and a close keep the record flagged
                    ' active.
                    oAccesoDatos.AgregarParametro("@BACTIVO", 1, Data.ParameterDirection.Input)
                    oAccesoDatos.EjecutarProcedimiento("USP_MODCAJABITACORA").Close()
            End Select
            ' Reached only when no exception occurred, so the Boolean carries no extra information
            ' beyond not throwing.
            Return True
        Catch ex As Exception
            ' The exception is logged under the class name plus ".Guardar" before wrapping. The
            ' new message joins "ERROR EN: Guardar" and the original message with no separator, so
            ' a cause "X" becomes "ERROR EN: GuardarX".
            Dim oExcepcion As New Excepcion(Me.ToString() & ".Guardar")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: Guardar" & ex.Message)

        End Try
    End Function
    ''' <summary>
    ''' Asks USP_VALCAJABITACORA, with validation type 1, for the box's opening. Only the first row
    ''' is used, and Nothing is returned when there is none. Unlike the USP_CONCAJABITACORA readers
    ''' below, it also fills the cashier's Nombre from VUSUARIO and takes the status code directly
    ''' from CESTATUS without translation.
    ''' </summary>
    Public Function ObtenerUltimaApertura(ByVal NumeroCaja As Integer) As AperturaCaja
        Dim dt As IDataReader = Nothing
        Dim oAccesoDatos As New Dato.Conexion.AccesoDatos()
        Try
            oAccesoDatos.AgregarParametro("@ITIPOVAL", 1, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@ICAJA", NumeroCaja, Data.ParameterDirection.Input)
            dt = oAccesoDatos.EjecutarProcedimiento("USP_VALCAJABITACORA")
            Dim EntidadResultado As EntidadNegocio.SDS.AperturaCaja = Nothing
            ' A single Read means any extra rows the procedure returns are ignored.
            If dt.Read Then
                EntidadResultado = New EntidadNegocio.SDS.AperturaCaja
                EntidadResultado.NumeroApertura = dt.GetInt32(dt.GetOrdinal("ICAJABITACORA"))
                EntidadResultado.UsuarioCajero = New EntidadNegocio.RALBETO.Usuario
                EntidadResultado.UsuarioCajero.Codigo = dt.GetInt32(dt.GetOrdinal("IUSUARIO"))
                EntidadResultado.UsuarioCajero.Nombre = dt.GetString(dt.GetOrdinal("VUSUARIO"))
                EntidadResultado.NumeroCaja = dt.GetInt32(dt.GetOrdinal("ICAJA"))
                ' The typed getters have no IsDBNull guard, so the procedure has to return
                ' non-null values in every mapped column, the end date included, for this mapping
                ' to succeed.
                EntidadResultado.FechaApertura = dt.GetDateTime(dt.GetOrdinal("DFECHAINI"))
                EntidadResultado.FechaCierre = dt.GetDateTime(dt.GetOrdinal("DFECHAFIN"))
                EntidadResultado.Status = dt.GetString(dt.GetOrdinal("CESTATUS"))

            End If
            Return EntidadResultado
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString() & ".ObtenerUltimaApertura")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: ObtenerUltimaApertura" & ex.Message)

        Finally
            ' Runs on success and on failure; dt is still Nothing if the procedure call itself
            ' threw, hence the check.
            If dt IsNot Nothing Then dt.Close()
        End Try
    End Function
    Public Function ObtenerItem(ByVal intNumeroAperturaCaja As String) As AperturaCaja
        Dim dt As IDataReader = Nothing
        Dim oAccesoDatos As New Dato.Conexion.AccesoDatos()
        Try
            oAccesoDatos.AgregarParametro("@ICAJABITACORA", intNumeroAperturaCaja, Data.ParameterDirection.Input)
            ' USP_CONCAJABITACORA is always sent all twelve parameters in this same order; the
            ' ones not used as a filter here are passed as DBNull.
            oAccesoDatos.AgregarParametro("@IUSUARIO", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@ICAJA", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VESTACION", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@DFECHAINI", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@DFECHAFIN", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@IFACTURAINICIAL", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@IFACTURAFINAL", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@CESTATUS", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, Data.ParameterDirection.Input)
            dt = oAccesoDatos.EjecutarProcedimiento("USP_CONCAJABITACORA")

            Dim EntidadResultado As EntidadNegocio.SDS.AperturaCaja = Nothing
            If dt.Read Then
                EntidadResultado = New EntidadNegocio.SDS.AperturaCaja
                ' The row does not supply the cashier's name in this mapping, so UsuarioCajero
                ' holds only Codigo.
                EntidadResultado.NumeroApertura = dt.GetInt32(dt.GetOrdinal("ICAJABITACORA"))
                EntidadResultado.UsuarioCajero = New EntidadNegocio.RALBETO.Usuario
                EntidadResultado.UsuarioCajero.Codigo = dt.GetInt32(dt.GetOrdinal("IUSUARIO"))
                EntidadResultado.NumeroCaja = dt.GetInt32(dt.GetOrdinal("ICAJA"))
                EntidadResultado.FechaApertura = dt.GetDateTime(dt.GetOrdinal("DFECHAINI"))
                EntidadResultado.FechaCierre = dt.GetDateTime(dt.GetOrdinal("DFECHAFIN"))
                ' ESTATUS holds a word rather than a code. It is upper-cased first, so "Cerrada"
                ' and "CERRADA" both map to "CE". Text outside the three known words leaves Status
                ' unset by this method.
                Select Case UCase(dt.GetString(dt.GetOrdinal("ESTATUS")))
                    Case "ABIERTA" : EntidadResultado.Status = "AB"
                    Case "BLOQUEADA" : EntidadResultado.Status = "BL"
                    Case "CERRADA" : EntidadResultado.Status = "CE"
                End Select
            End If

            Return EntidadResultado
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString() & ".ObtenerItem")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: ObtenerItem" & ex.Message)

        Finally
            If dt IsNot Nothing Then dt.Close()
        End Try
    End Function
    ''' <summary>
    ''' Lists every row USP_CONCAJABITACORA returns when all twelve parameters are DBNull. The
    ''' result is an empty list, never Nothing, when there are no rows.
    ''' </summary>
    Public Function ObtenerItems() As System.Collections.Generic.List(Of EntidadNegocio.SDS.AperturaCaja)
        Dim dt As IDataReader = Nothing
        Dim oAccesoDatos As New Dato.Conexion.AccesoDatos()
        Dim ListaEntidadResultado As New System.Collections.Generic.List(Of EntidadNegocio.SDS.AperturaCaja)
        Dim EntidadResultado As EntidadNegocio.SDS.AperturaCaja = Nothing
        Try
            oAccesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@IUSUARIO", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@ICAJA", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VESTACION", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@DFECHAINI", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@DFECHAFIN", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@IFACTURAINICIAL", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@IFACTURAFINAL", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@CESTATUS", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, Data.ParameterDirection.Input)
            dt = oAccesoDatos.EjecutarProcedimiento("USP_CONCAJABITACORA")
            ' Each row is mapped the same way as in ObtenerItem, including the ESTATUS
            ' word-to-code translation.
            While dt.Read
                EntidadResultado = New EntidadNegocio.SDS.AperturaCaja
                EntidadResultado.NumeroApertura = dt.GetInt32(dt.GetOrdinal("ICAJABITACORA"))
                EntidadResultado.UsuarioCajero = New EntidadNegocio.RALBETO.Usuario
                EntidadResultado.UsuarioCajero.Codigo = dt.GetInt32(dt.GetOrdinal("IUSUARIO"))
                EntidadResultado.NumeroCaja = dt.GetInt32(dt.GetOrdinal("ICAJA"))
                EntidadResultado.FechaApertura = dt.GetDateTime(dt.GetOrdinal("DFECHAINI"))
                EntidadResultado.FechaCierre = dt.GetDateTime(dt.GetOrdinal("DFECHAFIN"))
                Select Case UCase(dt.GetString(dt.GetOrdinal("ESTATUS")))
                    Case "ABIERTA" : EntidadResultado.Status = "AB"
                    Case "BLOQUEADA" : EntidadResultado.Status = "BL"
                    Case "CERRADA" : EntidadResultado.Status = "CE"
                End Select
                ListaEntidadResultado.Add(EntidadResultado)
                ' Clearing the variable makes each pass build a new entity, so the list never
                ' holds the same object twice.
                EntidadResultado = Nothing
            End While
            Return ListaEntidadResultado
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString() & ".ObtenerItems")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: ObtenerItems" & ex.Message)

        Finally
            If dt IsNot Nothing Then dt.Close()
        End Try
    End Function
    Public Function ObtenerItems(ByVal _textoabuscar As Object, ByVal _buscarpor As EnumBuscarPor.AperturaCaja) As System.Collections.Generic.List(Of EntidadNegocio.SDS.AperturaCaja)
        Dim dt As IDataReader = Nothing
        Dim oAccesoDatos As New Dato.Conexion.AccesoDatos()
        Dim ListaEntidadResultado As New System.Collections.Generic.List(Of EntidadNegocio.SDS.AperturaCaja)
        Dim EntidadResultado As EntidadNegocio.SDS.AperturaCaja = Nothing
        Try
            Select Case _buscarpor
                Case EnumBuscarPor.AperturaCaja.NumeroApertura
                    ' _textoabuscar is an Object and goes to the procedure unconverted, so its
                    ' runtime type has to suit the parameter chosen for that mode.
                    oAccesoDatos.AgregarParametro("@ICAJABITACORA", _textoabuscar, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@IUSUARIO", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@ICAJA", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@VESTACION", DBNull.Value, Data.ParameterDirection.Input)
                Case EnumBuscarPor.AperturaCaja.NumeroCaja
                    oAccesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@IUSUARIO", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@ICAJA", _textoabuscar, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@VESTACION", DBNull.Value, Data.ParameterDirection.Input)
                Case EnumBuscarPor.AperturaCaja.EstacionUsuario
                    oAccesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@IUSUARIO", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@ICAJA", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@VESTACION", _textoabuscar, Data.ParameterDirection.Input)
                Case EnumBuscarPor.AperturaCaja.UsuarioCajero
                    oAccesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@IUSUARIO", _textoabuscar, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@ICAJA", DBNull.Value, Data.ParameterDirection.Input)
                    oAccesoDatos.AgregarParametro("@VESTACION", DBNull.Value, Data.ParameterDirection.Input)
            End Select
            ' These six are added after the branch, so whichever mode is chosen, the parameter
            ' list keeps the same order as the other USP_CONCAJABITACORA calls.
            oAccesoDatos.AgregarParametro("@DFECHAINI", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@DFECHAFIN", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@IFACTURAINICIAL", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@IFACTURAFINAL", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@CESTATUS", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, Data.ParameterDirection.Input)
            dt = oAccesoDatos.EjecutarProcedimiento("USP_CONCAJABITACORA")
            ' Row mapping and status translation are identical to the unfiltered ObtenerItems, so
            ' both overloads return entities of the same shape.
            While dt.Read
                EntidadResultado = New EntidadNegocio.SDS.AperturaCaja
                EntidadResultado.NumeroApertura = dt.GetInt32(dt.GetOrdinal("ICAJABITACORA"))
                EntidadResultado.UsuarioCajero = New EntidadNegocio.RALBETO.Usuario
                EntidadResultado.UsuarioCajero.Codigo = dt.GetInt32(dt.GetOrdinal("IUSUARIO"))
                EntidadResultado.NumeroCaja = dt.GetInt32(dt.GetOrdinal("ICAJA"))
                EntidadResultado.FechaApertura = dt.GetDateTime(dt.GetOrdinal("DFECHAINI"))
                EntidadResultado.FechaCierre = dt.GetDateTime(dt.GetOrdinal("DFECHAFIN"))
                Select Case UCase(dt.GetString(dt.GetOrdinal("ESTATUS")))
                    Case "ABIERTA" : EntidadResultado.Status = "AB"
                    Case "BLOQUEADA" : EntidadResultado.Status = "BL"
                    Case "CERRADA" : EntidadResultado.Status = "CE"
                End Select
                ListaEntidadResultado.Add(EntidadResultado)
                EntidadResultado = Nothing
            End While
            Return ListaEntidadResultado
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString() & ".ObtenerItems")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: ObtenerItems" & ex.Message)

        Finally
            If dt IsNot Nothing Then dt.Close()
        End Try
    End Function
    Public Function ObtenerAperturasPorFecha(ByVal _numerocaja As Object, ByVal _fecha As Date) As System.Collections.Generic.List(Of EntidadNegocio.SDS.AperturaCaja)
        Dim dt As IDataReader = Nothing
        Dim oAccesoDatos As New Dato.Conexion.AccesoDatos()
        Dim ListaEntidadResultado As New System.Collections.Generic.List(Of EntidadNegocio.SDS.AperturaCaja)
        Dim EntidadResultado As EntidadNegocio.SDS.AperturaCaja = Nothing
        Try
            oAccesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@IUSUARIO", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VREFERENCIA", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VDESCRIPCION", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@ICAJA", _numerocaja, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@VESTACION", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@DFECHAINI", _fecha, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@DFECHAFIN", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@IFACTURAINICIAL", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@IFACTURAFINAL", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@CESTATUS", DBNull.Value, Data.ParameterDirection.Input)
            oAccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value, Data.ParameterDirection.Input)
            dt = oAccesoDatos.EjecutarProcedimiento("USP_CONCAJABITACORA")
            ' Returns an empty list rather than Nothing when no opening matches, so callers can
            ' iterate without a null check.
            While dt.Read
                EntidadResultado = New EntidadNegocio.SDS.AperturaCaja
                EntidadResultado.NumeroApertura = dt.GetInt32(dt.GetOrdinal("ICAJABITACORA"))
                EntidadResultado.UsuarioCajero = New EntidadNegocio.RALBETO.Usuario
                EntidadResultado.UsuarioCajero.Codigo = dt.GetInt32(dt.GetOrdinal("IUSUARIO"))
                EntidadResultado.NumeroCaja = dt.GetInt32(dt.GetOrdinal("ICAJA"))
                EntidadResultado.FechaApertura = dt.GetDateTime(dt.GetOrdinal("DFECHAINI"))
                EntidadResultado.FechaCierre = dt.GetDateTime(dt.GetOrdinal("DFECHAFIN"))
                Select Case UCase(dt.GetString(dt.GetOrdinal("ESTATUS")))
                    Case "ABIERTA" : EntidadResultado.Status = "AB"
                    Case "BLOQUEADA" : EntidadResultado.Status = "BL"
                    Case "CERRADA" : EntidadResultado.Status = "CE"
                End Select
                ListaEntidadResultado.Add(EntidadResultado)
                EntidadResultado = Nothing
            End While
            Return ListaEntidadResultado
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString() & ".ObtenerAperturasPorFecha")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: ObtenerAperturasPorFecha" & ex.Message)

        Finally
            If dt IsNot Nothing Then dt.Close()
        End Try
    End Function

    Public Function GuardarCuadreCaja(ByVal _xmlCajaBitacora As XElement) As Boolean
        Dim oAccesoDatos As New Dato.Conexion.AccesoDatos()
        Try
            oAccesoDatos.AgregarParametro("@DATOS", _xmlCajaBitacora.ToString, Data.ParameterDirection.Input)
            ' The reader is closed immediately because the update returns nothing the method uses.
            oAccesoDatos.EjecutarProcedimiento("USP_ACT_CAJABITACORAXML").Close()
            Return True
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString() & ".GuardarCuadreCaja")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New System.ApplicationException("ERROR EN: GuardarCuadreCaja" & ex.Message)

        End Try
    End Function

#End Region
End Class
