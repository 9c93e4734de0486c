' Reads and writes cash-flow headers, their payment-form details and denomination counts through
' stored procedures called via AccesoDatos, mapping reader columns onto TesoreriaCab. Reads build
' one entity per returned row. Guardar chooses insert or update by the entity's Edicion value. On
' insert it saves the header, re-reads the headers of the same bitacora to learn the new id, and
' then saves the details and their denominations under that id. Each method builds its own
' AccesoDatos, and every method logs a failure through Excepcion and then throws an
' ApplicationException.
Imports System.Data
Imports EntidadNegocio.FMS
Imports Dato.Conexion
Imports Utilidad.Excepcion
Imports EntidadNegocio.General
Imports Dato.General
Imports System.Xml.Linq

Public Class AdTesoreria

    ''' <summary>
    ''' Filters USP_CONFLUJOCAJACAB by bitacora alone and returns the rows in the order the
    ''' procedure yields them; an empty result gives an empty list. Guardar depends on that order,
    ''' because it treats the last element as the header it just inserted.
    ''' </summary>
    Public Function ObtenerItems(ByRef _idCajaBitacora As Integer) As List(Of TesoreriaCab)

        Dim dr As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Dim lista As New List(Of TesoreriaCab)

        Try
            oAccesoDatos.AgregarParametro("@IFLUJOCAJA", DBNull.Value)
            oAccesoDatos.AgregarParametro("@DFECHATRANSACCION", DBNull.Value)
            oAccesoDatos.AgregarParametro("@NMONTO", DBNull.Value)
            oAccesoDatos.AgregarParametro("@ITIPO", DBNull.Value)
            oAccesoDatos.AgregarParametro("@ICAJABITACORA", _idCajaBitacora)
            oAccesoDatos.AgregarParametro("@TESTATUS", DBNull.Value)
            oAccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value)

            dr = oAccesoDatos.EjecutarProcedimiento("USP_CONFLUJOCAJACAB")

            ' Each typed getter throws when its column is NULL, for example a NULL VOBSERVACION.
            ' That ends the loop in the catch block, so no partial list is returned.
            While dr.Read
                Dim itesorera As New TesoreriaCab
                itesorera.IdTesoreria = dr.GetInt32(dr.GetOrdinal("IFLUJOCAJA"))
                itesorera.Monto = dr.GetDecimal(dr.GetOrdinal("NMONTO"))
                itesorera.FechaPase = dr.GetDateTime(dr.GetOrdinal("DFECHATRANSACCION"))
                itesorera.Tipo = New Atributo
                itesorera.Tipo.Id = dr.GetInt32(dr.GetOrdinal("ITIPO"))
                itesorera.Observacion = dr.GetString(dr.GetOrdinal("VOBSERVACION"))
                ' GetByte needs TESTATUS to come back as a single-byte column; a wider integer
                ' type makes the cast fail.
                itesorera.Estatus = dr.GetByte(dr.GetOrdinal("TESTATUS"))
                lista.Add(itesorera)
            End While

            ObtenerItems = lista

        Catch ex As Exception
            ' Logs under the class name plus the method name. The rethrown exception carries only
            ' the original message text and does not attach the original exception as inner.
            Dim oExcepcion As New Excepcion(Me.ToString() & ".ObtenerItems")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItems" & ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Same procedure as ObtenerItems, filtered by header id instead, and only the first row is
    ''' read. With no match it returns a freshly constructed TesoreriaCab rather than Nothing, so
    ''' callers cannot detect "not found" by testing for Nothing.
    ''' </summary>
    Public Function ObtenerItem(ByRef _idTesoreria As Integer) As TesoreriaCab

        Dim dr As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos


        Try
            oAccesoDatos.AgregarParametro("@IFLUJOCAJA", _idTesoreria)
            oAccesoDatos.AgregarParametro("@DFECHATRANSACCION", DBNull.Value)
            oAccesoDatos.AgregarParametro("@NMONTO", DBNull.Value)
            oAccesoDatos.AgregarParametro("@ITIPO", DBNull.Value)
            oAccesoDatos.AgregarParametro("@ICAJABITACORA", DBNull.Value)
            oAccesoDatos.AgregarParametro("@TESTATUS", DBNull.Value)
            oAccesoDatos.AgregarParametro("@BACTIVO", DBNull.Value)


            dr = oAccesoDatos.EjecutarProcedimiento("USP_CONFLUJOCAJACAB")
            Dim itesorera As New TesoreriaCab
            If dr.Read Then

                itesorera.IdTesoreria = dr.GetInt32(dr.GetOrdinal("IFLUJOCAJA"))
                itesorera.Monto = dr.GetDecimal(dr.GetOrdinal("NMONTO"))
                itesorera.FechaPase = dr.GetDateTime(dr.GetOrdinal("DFECHATRANSACCION"))
                itesorera.Tipo = New Atributo
                itesorera.Tipo.Id = dr.GetInt32(dr.GetOrdinal("ITIPO"))
                itesorera.Observacion = dr.GetString(dr.GetOrdinal("VOBSERVACION"))
                itesorera.Estatus = dr.GetByte(dr.GetOrdinal("TESTATUS"))
            End If
            ObtenerItem = itesorera

        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString() & ".ObtenerItem")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerItem" & ex.Message)
        End Try

    End Function
    ''' <summary>
    ''' Any Edicion value other than Crear or Modificar matches no case, so nothing is written and
    ''' True is still returned.
    ''' </summary>
    Public Function Guardar(ByRef _tesoreria As TesoreriaCab) As Boolean
        Dim oAccesoDatos As New AccesoDatos
        Try
            Select Case _tesoreria.Edicion
                Case EnumEstatus.Edicion.Crear

                    ' The insert sends neither id nor date, so the new header's id is not known
                    ' here and must be read back below.
                    oAccesoDatos.AgregarParametro("@NMONTO", _tesoreria.Monto)
                    oAccesoDatos.AgregarParametro("@ITIPO", _tesoreria.Tipo.Id)
                    oAccesoDatos.AgregarParametro("@ICAJABITACORA", _tesoreria.IdCajaBitacora)
                    oAccesoDatos.AgregarParametro("@VOBSERVACION", _tesoreria.Observacion)
                    oAccesoDatos.AgregarParametro("@TESTATUS", _tesoreria.Estatus)

                    oAccesoDatos.EjecutarProcedimiento("USP_INCFLUJOCAJACAB")

                    If Not IsNothing(_tesoreria.TesoreriaDetalle) Then
                        Dim oTesoreriaCab As New List(Of TesoreriaCab)
                        ' Reloads every header of this bitacora to recover the new id. With an
                        ' empty result the index Count - 1 becomes -1 and throws.
                        oTesoreriaCab = Me.ObtenerItems(_tesoreria.IdCajaBitacora)
                        ' Comparing against Nothing means comparing against the numeric default,
                        ' so details whose IdTipoPago is 0 are skipped. A detail whose TipoPago is
                        ' Nothing makes the lambda throw.
                        For Each _tesoreriaDet In _tesoreria.TesoreriaDetalle.FindAll(Function(x As TesoreriaDet) x.TipoPago.IdTipoPago <> Nothing)
                            ' Example: if the reload returns headers 10, 11 and 12, every kept
                            ' detail gets IdTesoreria 12. This assumes the newest header comes
                            ' last.
                            _tesoreriaDet.IdTesoreria = oTesoreriaCab(oTesoreriaCab.Count - 1).IdTesoreria
                            Me.GuardarDet(_tesoreriaDet)

                            ' Denominations are saved only on this create path; the Modificar
                            ' branch and GuardarPaseTesoreria save details only.
                            If Not IsNothing(_tesoreriaDet.Denominaciones) Then
                                Me.GuardarDenominacion(_tesoreriaDet)
                            End If
                        Next
                    End If

                Case EnumEstatus.Edicion.Modificar

                    ' The update sends the stored date but not ICAJABITACORA, so the bitacora link
                    ' is not passed here.
                    oAccesoDatos.AgregarParametro("@IFLUJOCAJA", _tesoreria.IdTesoreria)
                    oAccesoDatos.AgregarParametro("@DFECHATRANSACCION", _tesoreria.FechaPase)
                    oAccesoDatos.AgregarParametro("@NMONTO", _tesoreria.Monto)
                    oAccesoDatos.AgregarParametro("@ITIPO", _tesoreria.Tipo.Id)
                    oAccesoDatos.AgregarParametro("@VOBSERVACION", _tesoreria.Observacion)
                    oAccesoDatos.AgregarParametro("@TESTATUS", _tesoreria.Estatus)

                    oAccesoDatos.EjecutarProcedimiento("USP_MODFLUJOCAJACAB")
                    If Not IsNothing(_tesoreria.TesoreriaDetalle) Then
                        For Each _tesoreriaDet In _tesoreria.TesoreriaDetalle.FindAll(Function(x As TesoreriaDet) x.TipoPago.IdTipoPago <> Nothing)
                            ' Details are linked to the edited header's IdTesoreria.
                            _tesoreriaDet.IdTesoreria = _tesoreria.IdTesoreria
                            Me.GuardarDet(_tesoreriaDet)
                        Next
                    End If

            End Select
            Return True
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString() & ".Guardar")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: Guardar" & ex.Message)
        End Try
    End Function

    Public Function GuardarPaseTesoreria(ByRef _tesoreria As TesoreriaCab, ByVal _xmlCajaBitacora As XElement) As Boolean
        Dim oAccesoDatos As New AccesoDatos
        Try

            oAccesoDatos.AgregarParametro("@IFLUJOCAJA", _tesoreria.IdTesoreria)
            oAccesoDatos.AgregarParametro("@NMONTO", _tesoreria.Monto)
            oAccesoDatos.AgregarParametro("@ITIPO", _tesoreria.Tipo.Id)
            oAccesoDatos.AgregarParametro("@VOBSERVACION", _tesoreria.Observacion)
            oAccesoDatos.AgregarParametro("@TESTATUS", _tesoreria.Estatus)
            oAccesoDatos.AgregarParametro("@DATOS", _xmlCajaBitacora.ToString)

            oAccesoDatos.EjecutarProcedimiento("USP_MODFLUJOCAJACAB")
            If Not IsNothing(_tesoreria.TesoreriaDetalle) Then
                ' Uses the same 0-payment-form filter as Guardar; details are tied to the header
                ' id the caller already holds.
                For Each _tesoreriaDet In _tesoreria.TesoreriaDetalle.FindAll(Function(x As TesoreriaDet) x.TipoPago.IdTipoPago <> Nothing)
                    _tesoreriaDet.IdTesoreria = _tesoreria.IdTesoreria
                    Me.GuardarDet(_tesoreriaDet)
                Next
            End If

            Return True
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString() & ".GuardarPaseTesoreria")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarPaseTesoreria" & ex.Message)
        End Try

    End Function


    ''' <summary>
    ''' Writes one detail row keyed by header id and payment form. The caller must set IdTesoreria
    ''' first, as Guardar and GuardarPaseTesoreria do, or the row is sent with whatever id the
    ''' entity carries.
    ''' </summary>
    Public Function GuardarDet(ByRef _tesoreriaDet As TesoreriaDet) As Boolean
        Dim oAccesoDatos As New AccesoDatos

        Try
            oAccesoDatos.AgregarParametro("@IFLUJOCAJA", _tesoreriaDet.IdTesoreria)
            oAccesoDatos.AgregarParametro("@IFORMAPAGO", _tesoreriaDet.TipoPago.IdTipoPago)

            oAccesoDatos.AgregarParametro("@NMONTO", _tesoreriaDet.Monto)
            oAccesoDatos.EjecutarProcedimiento("USP_INCFLUJOCAJADET")
            Return True
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString() & ".GuardarDet")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarDet" & ex.Message)
        End Try
    End Function
    ''' <summary>
    ''' Sends one procedure call per denomination, keyed by the detail's header id and payment form.
    ''' An empty collection makes no calls and returns True, while a Nothing collection throws.
    ''' Guardar checks for Nothing before calling.
    ''' </summary>
    Public Function GuardarDenominacion(ByRef _tesoreriadet As TesoreriaDet) As Boolean
        Dim oAccesoDatos As New AccesoDatos()


        Try

            For Each denominaciones In _tesoreriadet.Denominaciones
                ' A new AccesoDatos per denomination gives each call its own parameter set instead
                ' of adding to the previous iteration's parameters.
                Dim oAccesoDatos2 As New AccesoDatos()
                oAccesoDatos2.AgregarParametro("@IFLUJOCAJA", _tesoreriadet.IdTesoreria)
                oAccesoDatos2.AgregarParametro("@IFORMAPAGO", _tesoreriadet.TipoPago.IdTipoPago)

                oAccesoDatos2.AgregarParametro("@ICALCLULADORA", denominaciones.IdDenominacion)
                oAccesoDatos2.AgregarParametro("@ICANTIDAD", denominaciones.Cantidad)
                ' A failure part-way through is not undone here, so denominations sent earlier in
                ' the loop remain written.
                oAccesoDatos2.EjecutarProcedimiento("USP_INCFLUJOCAJADENOMINACION")
            Next

            Return True

        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString() & ".GuardarDenominacion")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarDenominacion" & ex.Message)
        End Try


    End Function

    ''' <summary>
    ''' Lists the passes of one bitacora. The payment-form reference text goes into
    ''' TipoPago.Descripcion, and FechaPase comes from DACTREG rather than DFECHATRANSACCION. Tipo,
    ''' Observacion and Estatus are left unset.
    ''' </summary>
    Public Function ObtenerPases(ByVal _idApertura As Integer) As List(Of TesoreriaCab)
        Dim dr As IDataReader = Nothing
        Dim oAccesoDatos As New AccesoDatos
        Dim _listaPases As New List(Of TesoreriaCab)
        Try

            oAccesoDatos.AgregarParametro("@ICAJABITACORA", _idApertura)
            dr = oAccesoDatos.EjecutarProcedimiento("USP_CONPASESTESORERIA")

            While dr.Read()
                Dim oTesoreria As New TesoreriaCab
                oTesoreria.IdTesoreria = dr.GetInt32(dr.GetOrdinal("IFLUJOCAJA"))
                oTesoreria.IdCajaBitacora = dr.GetInt32(dr.GetOrdinal("ICAJABITACORA"))
                oTesoreria.tipoPago = New TipoPago
                oTesoreria.tipoPago.IdTipoPago = dr.GetInt32(dr.GetOrdinal("IFORMAPAGO"))
                oTesoreria.tipoPago.Descripcion = dr.GetString(dr.GetOrdinal("VREFERENCIA"))
                ' The amount column here is MONTO, not NMONTO as in the header reads.
                oTesoreria.Monto = dr.GetDecimal(dr.GetOrdinal("MONTO"))
                oTesoreria.FechaPase = dr.GetDateTime(dr.GetOrdinal("DACTREG"))
                _listaPases.Add(oTesoreria)
            End While

            ObtenerPases = _listaPases
        Catch ex As Exception
            Dim oExcepcion As New Excepcion(Me.ToString() & ".ObtenerPases")
            oExcepcion.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerPases" & ex.Message)
        End Try
    End Function

End Class
