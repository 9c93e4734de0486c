' Reads and saves bank deposit headers through stored procedures. Each call builds a fresh
' AccesoDatos, adds parameters one by one and runs the procedure with EjecutarProcedimiento. Both
' read methods call USP_CONDEPOSITO with the same six parameters and map rows into Deposito the
' same way; they differ only in which parameter carries the search text. Guardar turns the detail
' lines into one XML string and sends it with the header in a single insert or update call. Each
' public method logs a failure through Excepcion and rethrows it as ApplicationException.
Imports EntidadNegocio
Imports EntidadNegocio.FMS
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Imports EntidadNegocio.MMS
Imports EntidadNegocio.SDS
Imports Utilidad.Excepcion
Imports Dato.Conexion
Imports System.Data.SqlClient
Imports System.Xml.Linq

Public Class AdDeposito

    ''' <summary>
    ''' Every parameter is sent as DBNull.Value, so no search value reaches the procedure. The row
    ''' mapping below is repeated in ObtenerItems, and both must change together if USP_CONDEPOSITO
    ''' changes its columns.
    ''' </summary>
    Public Function ObtenerDepositos() As List(Of Deposito)
        Dim dr As IDataReader = Nothing
        Dim ac As New AccesoDatos
        Try
            ac.AgregarParametro("@IDEPOSITO", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@IBANCOCUENTA", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@VNUMERODEPOSITO", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@DFECHA", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            dr = ac.EjecutarProcedimiento("USP_CONDEPOSITO")
            Dim _listDeposito As New List(Of Deposito)
            While dr.Read
                Dim _deposito As New Deposito
                ' Each Get call finds the column by name and expects a non-null value of that
                ' type. A null in any of these columns makes the call throw, which ends in the
                ' Catch.
                _deposito.Id = dr.GetInt32(dr.GetOrdinal("IDEPOSITO"))
                _deposito.IdCuenta = dr.GetInt32(dr.GetOrdinal("IBANCOCUENTA"))
                _deposito.NumeroDeposito = dr.GetString(dr.GetOrdinal("VNUMERODEPOSITO"))
                _deposito.FechaDesde = dr.GetDateTime(dr.GetOrdinal("DFECHA"))
                _deposito.Observacion = dr.GetString(dr.GetOrdinal("VOBSERVACION"))
                ' GetValue returns an Object that VB converts to Boolean for the test: true gives
                ' Activo and false gives Inactivo. A DBNull cannot convert and throws.
                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    _deposito.Estatus = EnumEstatus.EstadoDeposito.Activo
                Else
                    _deposito.Estatus = EnumEstatus.EstadoDeposito.Inactivo
                End If
                _listDeposito.Add(_deposito)
            End While
            Return _listDeposito
        Catch ex As Exception
            ' Me.ToString yields the class's full type name, which tags the log entry. The caller
            ' gets only the method name joined to the message text; the original exception and its
            ' stack go to the log through RegistrarExcepcion.
            Dim _excepcion As New Excepcion(Me.ToString & ".ObtenerDepositos")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerDepositos" & ex.Message)
        End Try
    End Function

    Public Function ObtenerItems(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.Deposito) As List(Of Deposito)
        Dim dr As IDataReader = Nothing
        Dim ac As New AccesoDatos
        Try
            If _buscarPor = EnumBuscarPor.Deposito.ID Then
                ' IIf returns Object, so the parameter gets either DBNull.Value or texto as an
                ' unconverted string.
                ac.AgregarParametro("@IDEPOSITO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            Else
                ac.AgregarParametro("@IDEPOSITO", DBNull.Value, ParameterDirection.Input, 0)
            End If
            ac.AgregarParametro("@IBANCOCUENTA", DBNull.Value, ParameterDirection.Input, 0)
            If _buscarPor = EnumBuscarPor.Deposito.NUMERO Then
                ac.AgregarParametro("@VNUMERODEPOSITO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            Else
                ac.AgregarParametro("@VNUMERODEPOSITO", DBNull.Value, ParameterDirection.Input, 0)
            End If
            ac.AgregarParametro("@DFECHA", DBNull.Value, ParameterDirection.Input, 0)
            ac.AgregarParametro("@VOBSERVACION", DBNull.Value, ParameterDirection.Input, 0)
            If _buscarPor = EnumBuscarPor.Deposito.ESTADO Then
                ac.AgregarParametro("@BACTIVO", IIf(texto = String.Empty, DBNull.Value, texto), ParameterDirection.Input, 0)
            Else
                ac.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input, 0)
            End If
            dr = ac.EjecutarProcedimiento("USP_CONDEPOSITO")
            Dim _listDeposito As New List(Of Deposito)
            While dr.Read
                Dim _deposito As New Deposito
                _deposito.Id = dr.GetInt32(dr.GetOrdinal("IDEPOSITO"))
                _deposito.IdCuenta = dr.GetInt32(dr.GetOrdinal("IBANCOCUENTA"))
                _deposito.NumeroDeposito = dr.GetString(dr.GetOrdinal("VNUMERODEPOSITO"))
                _deposito.FechaDesde = dr.GetDateTime(dr.GetOrdinal("DFECHA"))
                _deposito.Observacion = dr.GetString(dr.GetOrdinal("VOBSERVACION"))
                If dr.GetValue(dr.GetOrdinal("BACTIVO")) Then
                    _deposito.Estatus = EnumEstatus.EstadoDeposito.Activo
                Else
                    _deposito.Estatus = EnumEstatus.EstadoDeposito.Inactivo
                End If
                _listDeposito.Add(_deposito)
            End While
            Return _listDeposito
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".ObtenerItems")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        End Try
    End Function


    ''' <summary>
    ''' Builds the element form of the detail XML: DEPOSITOS with one DEPOSITO child per line and
    ''' each field as a child element. An empty list gives an empty DEPOSITOS element.
    ''' </summary>
    Private Function CrearXmlEtiquetaDetDeposito(_listd As List(Of DetalleDeposito)) As XElement
        Try
            ' CInt writes the enum's numeric value. CBool writes false when the status enum's
            ' underlying value is zero and true otherwise.
            Dim _elemento = New XElement("DEPOSITOS", From dep In _listd
                                                      Select New XElement("DEPOSITO",
                                                                        New XElement("IDETDEPOSITO", dep.Id),
                                                                        New XElement("ITIPODEPOSITO", CInt(dep.TipoDeposito)),
                                                                        New XElement("IBANCO", dep.IdBanco),
                                                                        New XElement("VNUMEROIDENTIFICADOR", dep.NumeroIdentificador),
                                                                        New XElement("NMONTO", dep.Monto),
                                                                        New XElement("BACTIVO", CBool(dep.Estatus))))
            Return _elemento
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Builds the attribute form that Guardar sends. A line with Id 5, type value 2, IdBanco 3,
    ''' NumeroIdentificador "A1", Monto 150.50 and nonzero Estatus becomes DETALLE IDETDEPOSITO="5"
    ''' ITIPODEPOSITO="2" IBANCO="3" VNUMEROIDENTIFICADOR="A1" NMONTO="150.50" BACTIVO="true". A
    ''' Nothing NumeroIdentificador makes the XAttribute constructor throw.
    ''' </summary>
    Private Function CrearXmlAtributoDetDeposito(_listd As List(Of DetalleDeposito)) As XElement
        Try
            Dim _elemento = New XElement("DEPOSITOS", From dep In _listd
                                                      Select New XElement("DETALLE",
                                                                        New XAttribute("IDETDEPOSITO", dep.Id),
                                                                        New XAttribute("ITIPODEPOSITO", CInt(dep.TipoDeposito)),
                                                                        New XAttribute("IBANCO", dep.IdBanco),
                                                                        New XAttribute("VNUMEROIDENTIFICADOR", dep.NumeroIdentificador),
                                                                        New XAttribute("NMONTO", dep.Monto),
                                                                        New XAttribute("BACTIVO", CBool(dep.Estatus))))
            Return _elemento
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Returns True when it completes; any failure throws instead. The XML is built first, so a
    ''' Nothing list fails before any procedure runs.
    ''' </summary>
    Public Function Guardar(_Deposito As Deposito, _listdetalle As List(Of DetalleDeposito)) As Boolean
        Dim ac As New AccesoDatos
        Try
            Dim _xml = CrearXmlAtributoDetDeposito(_listdetalle)
            ' Only Edicion.Nuevo inserts through USP_INCDEPOSITO, which receives no @IDEPOSITO.
            ' Every other Edicion value updates the row identified by _Deposito.Id.
            If _Deposito.Edicion = EnumEstatus.Edicion.Nuevo Then
                ac.AgregarParametro("@IBANCOCUENTA", _Deposito.IdCuenta, ParameterDirection.Input, 0)
                ac.AgregarParametro("@VNUMERODEPOSITO", _Deposito.NumeroDeposito, ParameterDirection.Input, 0)
                ac.AgregarParametro("@DFECHA", _Deposito.FechaDesde, ParameterDirection.Input, 0)
                ac.AgregarParametro("@VOBSERVACION", _Deposito.Observacion, ParameterDirection.Input, 0)
                ac.AgregarParametro("@BACTIVO", CBool(_Deposito.Estatus), ParameterDirection.Input, 0)
                ' All detail lines travel as one string parameter, so the header and its details
                ' are saved by the one procedure call.
                ac.AgregarParametro("@DEPOSITOS", _xml.ToString, ParameterDirection.Input, 0)
                ac.EjecutarProcedimiento("USP_INCDEPOSITO")
            Else
                ac.AgregarParametro("@IDEPOSITO", _Deposito.Id, ParameterDirection.Input, 0)
                ac.AgregarParametro("@IBANCOCUENTA", _Deposito.IdCuenta, ParameterDirection.Input, 0)
                ac.AgregarParametro("@VNUMERODEPOSITO", _Deposito.NumeroDeposito, ParameterDirection.Input, 0)
                ac.AgregarParametro("@DFECHA", _Deposito.FechaDesde, ParameterDirection.Input, 0)
                ac.AgregarParametro("@VOBSERVACION", _Deposito.Observacion, ParameterDirection.Input, 0)
                ac.AgregarParametro("@BACTIVO", CBool(_Deposito.Estatus), ParameterDirection.Input, 0)
                ac.AgregarParametro("@DEPOSITOS", _xml.ToString, ParameterDirection.Input, 0)
                ac.EjecutarProcedimiento("USP_MODDEPOSITO")
            End If
            Return True
        Catch ex As Exception
            Dim _excepcion As New Excepcion(Me.ToString & ".Guardar")
            _excepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar " & ex.Message)
        End Try
    End Function

End Class
