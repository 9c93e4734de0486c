Imports Utilidad.Display
Public Class CtrlCaja
    'APERTURA DE CAJA
    Dim _adAperturaCaja As Dato.SDS.AdAperturaCaja
    ''' <summary>
    ''' Asks for confirmation, then sends the header entity and the payment rows, as XML, to
    ''' AdCaja.GuardarApertura. A No returns False with nothing saved, so a False result does not
    ''' tell a refusal apart from a failed save. The rows are passed unchanged, so each TipoPago
    ''' must already carry its NumeroCaja and a non-Nothing Usuario. GuardarMovimientos and
    ''' GuardarCierre, by contrast, fill those two fields in first.
    ''' </summary>
    Public Function GuardarApertura(_aperturacaja As EntidadNegocio.SDS.Caja, _listaTipoPagos As List(Of EntidadNegocio.FMS.TipoPago)) As Boolean
        Dim blnResultado As Boolean = False
        Dim AdCaja As New Dato.SDS.AdCaja

        Try
            If MessageBox.Show("¿Está seguro de aperturar la caja?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                ' The XML is built only after a Yes, because CrearXmlCajabitacora runs as an
                ' argument of this call. A Nothing list, or a row whose Usuario is Nothing,
                ' therefore fails here and reaches the caller through the Catch.
                blnResultado = AdCaja.GuardarApertura(_aperturacaja, CrearXmlCajabitacora(_listaTipoPagos))
            End If

            Return blnResultado
        Catch ex As Exception
            Throw ex
        Finally
            AdCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Turns payment-method rows into a MAESTROS element with one DETALLE per row, each holding the
    ''' same fourteen columns in a fixed order. GuardarApertura, GuardarFlujoCaja,
    ''' GuardarMovimientos and GuardarCierre all send this shape. Numeric values embedded in the
    ''' literal are written by LINQ to XML in invariant form, so a rate of 36.5 becomes the text
    ''' 36.5 whatever the machine's culture.
    ''' </summary>
    Private Function CrearXmlCajabitacora(_listaTipoPagos As List(Of EntidadNegocio.FMS.TipoPago)) As XElement
        Try
            ' Count is read directly, so a Nothing list throws NullReferenceException, which the
            ' Catch rethrows with its original stack trace.
            If _listaTipoPagos.Count > 0 Then
                ' The query runs once per row in list order. For example, three rows yield three
                ' DETALLE children under a single MAESTROS root, with the first row's values in
                ' the first DETALLE.
                Return <MAESTROS>
                           <%= From _tipo In _listaTipoPagos
                               Select <DETALLE>
                                          <ICAJABITACORA><%= _tipo.NumeroApertura %></ICAJABITACORA>
                                          <ICAJABITACORADET><%= _tipo.NumeroAperturaDet %></ICAJABITACORADET>
                                          <IUSUARIO><%= _tipo.Usuario.Codigo %></IUSUARIO>
                                          <ICAJA><%= _tipo.NumeroCaja %></ICAJA>
                                          <IFORMAPAGO><%= _tipo.IdTipoPago %></IFORMAPAGO>
                                          <NSISTEMA><%= _tipo.Sistema %></NSISTEMA>
                                          <ICANTIDAD><%= _tipo.CantidadTipoPago %></ICANTIDAD>
                                          <NFISICO><%= _tipo.Fisico %></NFISICO>
                                          <NTESORERIA><%= _tipo.Tesoreria %></NTESORERIA>
                                          <NPASE><%= _tipo.Pase %></NPASE>
                                          <NDIFERENCIA><%= _tipo.Diferencia %></NDIFERENCIA>
                                          <VOBSERVACION><%= _tipo.Observacion %></VOBSERVACION>
                                          <NAPERTURA><%= _tipo.Apertura %></NAPERTURA>
                                          <NTASA><%= _tipo.Tasa %></NTASA>
                                      </DETALLE>
                           %>
                       </MAESTROS>
            Else
                ' With no rows, one DETALLE is still produced whose fourteen children are empty
                ' strings. The receiver therefore gets the same element names either way instead
                ' of a bare MAESTROS.
                Dim _XMaestro As New XElement(XName.Get("MAESTROS"))
                With _XMaestro
                    Dim _XDetalle As New XElement(XName.Get("DETALLE"))
                    With _XDetalle
                        .Add(New XElement(XName.Get("ICAJABITACORA"), ""))
                        .Add(New XElement(XName.Get("ICAJABITACORADET"), ""))
                        .Add(New XElement(XName.Get("IUSUARIO"), ""))
                        .Add(New XElement(XName.Get("ICAJA"), ""))
                        .Add(New XElement(XName.Get("IFORMAPAGO"), ""))
                        .Add(New XElement(XName.Get("NSISTEMA"), ""))
                        .Add(New XElement(XName.Get("ICANTIDAD"), ""))
                        .Add(New XElement(XName.Get("NFISICO"), ""))
                        .Add(New XElement(XName.Get("NTESORERIA"), ""))

                        .Add(New XElement(XName.Get("NPASE"), ""))
                        .Add(New XElement(XName.Get("NDIFERENCIA"), ""))
                        .Add(New XElement(XName.Get("VOBSERVACION"), ""))
                        .Add(New XElement(XName.Get("NAPERTURA"), ""))
                        .Add(New XElement(XName.Get("NTASA"), ""))
                    End With
                    .Add(_XDetalle)
                End With
                Return _XMaestro
            End If

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Lookup by register number; which opening counts as the latest is decided inside
    ''' AdCaja.ObtenerUltimaApertura, and the entity comes back unchanged.
    ''' </summary>
    Public Function ObtenerUltimaApertura(intNumeroCaja As Integer) As EntidadNegocio.SDS.Caja
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerUltimaApertura(intNumeroCaja)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Payment-method rows for a register code, read through AdCaja.ObtenerFormaPagoApertura with
    ''' the code forwarded as is.
    ''' </summary>
    Public Function ObtenerFormaPagoApertura(intCodigoCaja As Integer) As List(Of EntidadNegocio.FMS.TipoPago)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerFormaPagoApertura(intCodigoCaja)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Follows the same steps as GuardarApertura, with its own prompt and the same XML shape, but
    ''' calls AdCaja.GuardarFlujoCaja. Rows are not stamped with register or user here either, so
    ''' the caller must have set them.
    ''' </summary>
    Public Function GuardarFlujoCaja(_aperturacaja As EntidadNegocio.SDS.Caja, _listaTipoPagos As List(Of EntidadNegocio.FMS.TipoPago)) As Boolean
        Dim blnResultado As Boolean = False
        Dim AdCaja As New Dato.SDS.AdCaja

        Try
            If MessageBox.Show("¿Está seguro de agregar más dinero a la Caja?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                blnResultado = AdCaja.GuardarFlujoCaja(_aperturacaja, CrearXmlCajabitacora(_listaTipoPagos))
            End If

            Return blnResultado
        Catch ex As Exception
            Throw ex
        Finally
            AdCaja = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Has no Finally. The list is assigned inside Try and returned after it, so any failure leaves
    ''' through the Catch before the Return is reached.
    ''' </summary>
    Public Function ObtenerMovimientosTipoPagos(_idApertura As Integer) As List(Of EntidadNegocio.FMS.TipoPago)
        Dim _adCaja As New Dato.SDS.AdCaja
        Dim listTipoPago As List(Of EntidadNegocio.FMS.TipoPago)
        Try
            listTipoPago = _adCaja.ObtenerMovimientosTipoPagos(_idApertura)
        Catch ex As Exception
            Throw ex
        End Try
        Return listTipoPago
    End Function

    ''' <summary>
    ''' Saves movement rows without any confirmation prompt. Only the XML goes to
    ''' AdCaja.GuardarMovimientos, not the Caja entity. The header's register number and user
    ''' therefore reach the data layer only through the fields copied onto each row below.
    ''' </summary>
    Public Function GuardarMovimientos(_aperturacaja As EntidadNegocio.SDS.Caja, _listaTipoPagos As List(Of EntidadNegocio.FMS.TipoPago)) As Boolean

        Dim blnResultado As Boolean = False
        Dim AdCaja As New Dato.SDS.AdCaja

        Try
            ' Stamping must happen before CrearXmlCajabitacora, because the ICAJA and IUSUARIO
            ' columns are read from each row. For example, with register 4 and user 12, every
            ' DETALLE gets ICAJA 4 and IUSUARIO 12, whatever the rows held before. The caller's
            ' objects are changed in place. A row or header whose Usuario is Nothing throws here.
            For Each tipoPago In _listaTipoPagos
                tipoPago.NumeroCaja = _aperturacaja.NumeroCaja
                tipoPago.Usuario.Codigo = _aperturacaja.Usuario.Codigo
            Next
            blnResultado = AdCaja.GuardarMovimientos(CrearXmlCajabitacora(_listaTipoPagos))
        Catch ex As Exception
            Throw
        End Try

        Return blnResultado
    End Function
    'Cierre de caja
    Public Function GuardarCierre(_aperturacaja As EntidadNegocio.SDS.Caja, _listaTipoPagos As List(Of EntidadNegocio.FMS.TipoPago)) As Boolean
        ' Closes a register without asking for confirmation. Rows are stamped with the header's
        ' register number and user, as in GuardarMovimientos. Both the Caja entity and the XML
        ' then go to AdCaja.GuardarCierre, whose Boolean is returned directly.
        Dim AdCaja As New Dato.SDS.AdCaja
        Try
            For Each tipoPago In _listaTipoPagos
                tipoPago.NumeroCaja = _aperturacaja.NumeroCaja
                tipoPago.Usuario.Codigo = _aperturacaja.Usuario.Codigo
            Next

            Return AdCaja.GuardarCierre(_aperturacaja, CrearXmlCajabitacora(_listaTipoPagos))
        Catch ex As Exception
            Throw ex
        Finally
            _adAperturaCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' EstatusOrdenesDespachoCab, EstatusVentasPausadas and CancelarVentasPausadas all take an
    ''' opening number rather than a register number and forward it unchanged. What their Boolean
    ''' means is decided by AdCaja.
    ''' </summary>
    Public Function EstatusOrdenesDespachoCab(_nroApertura As Integer) As Boolean
        Dim adCaja As New Dato.SDS.AdCaja
        Try
            Return adCaja.EstatusOrdenesDespachoCab(_nroApertura)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function EstatusVentasPausadas(_nroApertura As Integer) As Boolean
        Dim adCaja As New Dato.SDS.AdCaja
        Try
            Return adCaja.EstatusVentasPausadas(_nroApertura)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Runs the cancellation with no confirmation prompt, unlike the save methods above that ask
    ''' first.
    ''' </summary>
    Public Function CancelarVentasPausadas(_nroApertura As Integer) As Boolean
        Dim adCaja As New Dato.SDS.AdCaja
        Try
            Return adCaja.CancelarVentasPausadas(_nroApertura)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' This parameterless overload returns the list AdCaja.ObtenerItems gives with no filter. The
    ''' overload further down takes a search text and a field selector.
    ''' </summary>
    Public Function ObtenerItems() As List(Of EntidadNegocio.SDS.Caja)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerItems()
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' ObtenerCajaPorEstacion, ObtenerCajaPorNumero and ObtenerCajaPorSerie share one
    ''' AdCaja.ObtenerItem call. Only the key and the EnumBuscarPor.Caja member naming the column to
    ''' match differ.
    ''' </summary>
    Public Function ObtenerCajaPorEstacion(strNombreEstacion As String) As EntidadNegocio.SDS.Caja
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerItem(strNombreEstacion, EntidadNegocio.General.EnumBuscarPor.Caja.NombreEstacion)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The Integer key goes to the same ObtenerItem used for the string lookups, with NumeroCaja
    ''' selecting the column.
    ''' </summary>
    Public Function ObtenerCajaPorNumero(intNumeroCaja As Integer) As EntidadNegocio.SDS.Caja
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerItem(intNumeroCaja, EntidadNegocio.General.EnumBuscarPor.Caja.NumeroCaja)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The station list comes back as RALBETO.Usuario entities rather than Caja entities.
    ''' </summary>
    Public Function ObtenerEstaciones() As List(Of EntidadNegocio.RALBETO.Usuario)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerEstaciones
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    Public Function ObtenerCajaPorSerie(strSerie As String) As EntidadNegocio.SDS.Caja
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerItem(strSerie, EntidadNegocio.General.EnumBuscarPor.Caja.Serie)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Users linked to a register code. ObtenerTipoPagos below does the same for payment methods
    ''' through AdCaja.ObtenerListaTipoPagos.
    ''' </summary>
    Public Function ObtenerUsuarios(intCodigoCaja As Integer) As List(Of EntidadNegocio.RALBETO.Usuario)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerListaUsuarios(intCodigoCaja)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    Public Function ObtenerTipoPagos(intCodigoCaja As Integer) As List(Of EntidadNegocio.FMS.TipoPago)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerListaTipoPagos(intCodigoCaja)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Returns the FacturaPago list that AdCaja.ObtenerCajaPuntoVentaDisponible gives for the
    ''' register code.
    ''' </summary>
    Public Function ObtenerCajaPuntoVentaDisponible(intCodigoCaja As Integer) As List(Of EntidadNegocio.SDS.FacturaPago)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerCajaPuntoVentaDisponible(intCodigoCaja)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Point-of-sale entries for the register come back as FMS.CuentaBanco entities from
    ''' AdCaja.ObtenerListaPuntoVenta.
    ''' </summary>
    Public Function ObtenerPuntoVenta(intCodigoCaja As Integer) As List(Of EntidadNegocio.FMS.CuentaBanco)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerListaPuntoVenta(intCodigoCaja)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Filtered overload. The text and the EnumBuscarPor.Caja member choosing the field are both
    ''' passed to AdCaja untouched, so the matching rules live there.
    ''' </summary>
    Public Function ObtenerItems(texto As String, _buscarPor As EntidadNegocio.General.EnumBuscarPor.Caja) As List(Of EntidadNegocio.SDS.Caja)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerItems(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Checks a register in memory and reports most problems by throwing an Exception whose message
    ''' names the missing field, so the caller learns only the first failure. The checks run in this
    ''' order: printer serial, opening amount, station name, selected user, selected payment method,
    ''' then point-of-sale account. Trim treats Nothing as an empty string, so a missing Serie fails
    ''' the same way as a blank one.
    ''' </summary>
    Public Function ValidarDatos(_caja As EntidadNegocio.SDS.Caja) As Boolean
        Dim blnValidar As Boolean = True

        If Trim(_caja.Serie) = "" Then
            blnValidar = False
            Throw New Exception("Existen datos o registros con información incompleta: Serie Impresora Fiscal")
        End If

        ' Only exactly zero is rejected; a negative MontoApertura passes this check.
        If _caja.MontoApertura = 0 Then
            blnValidar = False
            Throw New Exception("Existen datos o registros con información incompleta: Monto Base de Apertura")
        End If

        ' A blank station name does not throw. It only makes the return value False, and the later
        ' checks still run. So a blank name together with no selected user ends in the user
        ' exception, not a False result.
        If Trim(_caja.NombreEstacion) = "" Then
            blnValidar = False
        End If

        ' At least one user must have Seleccionado set. A Nothing ListaUsuarios throws
        ' NullReferenceException instead of this message, and the same holds for the two lists
        ' checked after it.
        If _caja.ListaUsuarios.Where(Function(f) f.Seleccionado).Count = 0 Then
            Throw New Exception("Existen datos o registros con información incompleta: Seleccione un Usuario")
        End If

        If _caja.ListaTipoPagos.Where(Function(f) f.Seleccionado).Count = 0 Then
            Throw New Exception("Existen datos o registros con información incompleta: Seleccione un Tipo de Pago")
        End If

        ' A point-of-sale selection is required only when some selected payment method has
        ' PtoVenta set. Example: methods A and B are both selected, B has PtoVenta True, and
        ' nothing in ListaPuntoVenta is selected, so this throws. With only A selected, the
        ' point-of-sale list is never examined.
        If _caja.ListaTipoPagos.Where(Function(f) f.Seleccionado And f.PtoVenta).Count > 0 Then
            If _caja.ListaPuntoVenta.Where(Function(f) f.Seleccionado).Count = 0 Then
                Throw New Exception("Existen datos o registros con información incompleta: Seleccione un Punto de Venta")
            End If
        End If

        ' Reached only when no check threw. The result is True unless the station name was blank.
        Return blnValidar
    End Function

    ''' <summary>
    ''' Fills the class field with a new AdAperturaCaja each time a controller is created.
    ''' </summary>
    Public Sub New()
        _adAperturaCaja = New Dato.SDS.AdAperturaCaja
    End Sub

    ''' <summary>
    ''' Returns the Decimal that AdCaja.ObtenerSaldoNotaCreditoCliente gives for the client key,
    ''' which is passed as text.
    ''' </summary>
    Public Function ObtenerSaldoNotaCreditoCliente(_cliente As String) As Decimal
        Dim _adcaja As New Dato.SDS.AdCaja
        Try
            Return _adcaja.ObtenerSaldoNotaCreditoCliente(_cliente)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Purely in memory: it scans the list it is given and makes no data-layer call.
    ''' </summary>
    Public Function DatoDuplicado(_listaCajas As List(Of EntidadNegocio.SDS.Caja), _estacion As String) As Boolean
        ' The limit is greater than 1, not greater than 0, so one occurrence, such as the row
        ' being edited, counts as not duplicated. Both sides are upper-cased, so case does not
        ' matter. A register whose NombreEstacion is Nothing makes ToUpper throw.
        If _listaCajas.FindAll(Function(f) f.NombreEstacion.ToUpper = _estacion.ToUpper).Count > 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' NoEditables defaults to False and is forwarded as is, so callers that omit it get AdCaja's
    ''' behaviour for False.
    ''' </summary>
    Public Function ObtenerFormaPago(intCodigoCaja As Integer, Optional NoEditables As Boolean = False) As List(Of EntidadNegocio.FMS.TipoPago)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerFormaPago(intCodigoCaja, NoEditables)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Takes no arguments. Everything GuardarIPCaja stores and how it finds it is decided inside
    ''' AdCaja.
    ''' </summary>
    Public Function GuardarIPCaja() As Boolean
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.GuardarIPCaja
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the string AdCaja.ObtenerIPServidorColaImpresion gives for the register number, with
    ''' no checking or formatting here.
    ''' </summary>
    Public Function ObtenerIPServidorColaImpresion(intNumeroCaja As Integer) As String
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerIPServidorColaImpresion(intNumeroCaja)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function


    ''' <summary>
    ''' Looks up a closing by register number and date. Fecha is passed as a full Date, so any time
    ''' part travels with it and AdCaja decides whether it matters.
    ''' </summary>
    Public Function ObtenerCierrePorCajaYFecha(NumeroCaja As Integer, Fecha As Date) As EntidadNegocio.SDS.Caja
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerCierrePorCajaYFecha(NumeroCaja, Fecha)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' The argument is a user code; the Integer result comes straight from
    ''' AdCaja.ObtenerUsuarioPorCaja.
    ''' </summary>
    Public Function ObtenerUsuarioPorCaja(_codigoUsuario As Integer) As Integer
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerUsuarioPorCaja(_codigoUsuario)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Reads a Boolean flag by station name. ObtenerXml_Caja sends a BPULLIMPRESION column per
    ''' register when registers are saved.
    ''' </summary>
    Public Function ObtenerPullImpresion(estacion As String) As Boolean
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerPullImpresion(estacion)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    Public Function ObtenerTipoPagoImpresora() As List(Of EntidadNegocio.General.TipoPagoImpresora)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerTipoPagoImpresora
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Decimal total for a register and date, computed by AdCaja. There is no Finally, so the local
    ''' just goes out of scope.
    ''' </summary>
    Public Function ObtenerTotalCaja(NumeroCaja As Integer, _fecha As Date) As Decimal
        Dim _adCaaja As New Dato.SDS.AdCaja
        Try
            Return _adCaaja.ObtenerTotalCaja(NumeroCaja, _fecha)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' No confirmation prompt here. The list is converted by ObtenerXml_TipoPagoImpresora before
    ''' the single AdCaja call, so a Nothing list fails while the XML is built.
    ''' </summary>
    Public Function GuardarTipoPagoImpresora(_listTipoPagoImpresora As List(Of EntidadNegocio.General.TipoPagoImpresora)) As Boolean
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.GuardarTipoPagoImpresora(ObtenerXml_TipoPagoImpresora(_listTipoPagoImpresora))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds a MAESTRO root (singular, unlike MAESTROS in CrearXmlCajabitacora) with one DETALLE
    ''' per printer payment mapping, each holding nine columns. An empty list gives one DETALLE of
    ''' nine empty strings, so the element set stays the same.
    ''' </summary>
    Private Function ObtenerXml_TipoPagoImpresora(_listTipoPagoImpresora As List(Of EntidadNegocio.General.TipoPagoImpresora)) As XElement
        Try
            If _listTipoPagoImpresora.Count > 0 Then
                Return <MAESTRO>
                           <%= From b In _listTipoPagoImpresora
                               Select <DETALLE>
                                          <ITIPOPAGO><%= b.TipoPago %></ITIPOPAGO>
                                          <VDESCRIPCION><%= b.Descripcion %></VDESCRIPCION>
                                          <ITIPOPAGOCONFIGURACION><%= b.TipopagoConfiguracion %></ITIPOPAGOCONFIGURACION>
                                          <BBANCO><%= b.Banco %></BBANCO>
                                          <BCANTIDAD><%= b.Cantidad %></BCANTIDAD>
                                          <BFACTOR><%= b.Factor %></BFACTOR>
                                          <BEFECTIVO><%= b.Efectivo %></BEFECTIVO>
                                          <BPUNTOVENTA><%= b.Puntoventa %></BPUNTOVENTA>
                                          <BREFERENCIA><%= b.Referencia %></BREFERENCIA>
                                      </DETALLE>
                           %>
                       </MAESTRO>

            Else
                Dim _XMaestro As New XElement(XName.Get("MAESTRO"))
                With _XMaestro
                    Dim _XDetalle As New XElement(XName.Get("DETALLE"))
                    With _XDetalle
                        .Add(New XElement(XName.Get("ITIPOPAGO"), ""))
                        .Add(New XElement(XName.Get("VDESCRIPCION"), ""))
                        .Add(New XElement(XName.Get("ITIPOPAGOCONFIGURACION"), ""))
                        .Add(New XElement(XName.Get("BBANCO"), ""))
                        .Add(New XElement(XName.Get("BCANTIDAD"), ""))
                        .Add(New XElement(XName.Get("BFACTOR"), ""))
                        .Add(New XElement(XName.Get("BEFECTIVO"), ""))
                        .Add(New XElement(XName.Get("BPUNTOVENTA"), ""))
                        .Add(New XElement(XName.Get("BREFERENCIA"), ""))
                    End With
                    .Add(_XDetalle)
                End With
                Return _XMaestro
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Takes a register number and a type code, both forwarded; the Boolean comes from
    ''' AdCaja.ObtenerCierreDiarioValido.
    ''' </summary>
    Public Function ObtenerCierreDiarioValido(_icaja As Integer, _itipo As Integer) As Boolean
        Dim _adCaaja As New Dato.SDS.AdCaja
        Try
            Return _adCaaja.ObtenerCierreDiarioValido(_icaja, _itipo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerConfiguracionTipoPago() As List(Of EntidadNegocio.SDS.ConfigurarTipoPago)
        Dim _AdCaja As New Dato.SDS.AdCaja
        Try
            Return _AdCaja.ObtenerConfiguracionTipoPago
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' A second variant filtered by _iImpresoraFiscal and the _IGTF flag. Its save counterpart,
    ''' GuardarTipoPagoImpresora2, sends a narrower XML through ObtenerXml_TipoPagoImpresora2.
    ''' </summary>
    Public Function ObtenerTipoPagoImpresora2(_iImpresoraFiscal As Integer, _IGTF As Boolean) As List(Of EntidadNegocio.General.TipoPagoImpresora)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerTipoPagoImpresora2(_iImpresoraFiscal, _IGTF)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    Public Function GuardarTipoPagoImpresora2(_listTipoPagoImpresora As List(Of EntidadNegocio.General.TipoPagoImpresora)) As Boolean
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.GuardarTipoPagoImpresora2(ObtenerXml_TipoPagoImpresora2(_listTipoPagoImpresora))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Each DETALLE carries only IIMPRESORAFISCAL, VDESCRIPCION and ITIPOPAGOIMPRESORA. The
    ''' empty-list branch repeats those three names with empty strings.
    ''' </summary>
    Private Function ObtenerXml_TipoPagoImpresora2(_listTipoPagoImpresora As List(Of EntidadNegocio.General.TipoPagoImpresora)) As XElement
        Try
            If _listTipoPagoImpresora.Count > 0 Then
                Return <MAESTRO>
                           <%= From b In _listTipoPagoImpresora
                               Select <DETALLE>
                                          <IIMPRESORAFISCAL><%= b.IImpresoraFiscal %></IIMPRESORAFISCAL>
                                          <VDESCRIPCION><%= b.Descripcion %></VDESCRIPCION>
                                          <ITIPOPAGOIMPRESORA><%= b.TipoPagoImpresora %></ITIPOPAGOIMPRESORA>
                                      </DETALLE>
                           %>
                       </MAESTRO>

            Else
                Dim _XMaestro As New XElement(XName.Get("MAESTRO"))
                With _XMaestro
                    Dim _XDetalle As New XElement(XName.Get("DETALLE"))
                    With _XDetalle
                        .Add(New XElement(XName.Get("IIMPRESORAFISCAL"), ""))
                        .Add(New XElement(XName.Get("VDESCRIPCION"), ""))
                        .Add(New XElement(XName.Get("ITIPOPAGOIMPRESORA"), ""))
                    End With
                    .Add(_XDetalle)
                End With
                Return _XMaestro
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Asks for confirmation before AdCaja.ActualizarTasa stores the rate. ActualizarPrecios below
    ''' takes the same kind of value but asks nothing, and neither method calls the other.
    ''' </summary>
    Public Function ActualizarTasa(_ntasa As Decimal) As Boolean
        Dim blnResultado As Boolean = False
        Dim AdTasa As New Dato.SDS.AdCaja

        Try
            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                blnResultado = AdTasa.ActualizarTasa(_ntasa)
            End If

            Return blnResultado
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ActualizarPrecios(_ntasa As Decimal) As Boolean
        Dim adCaja As New Dato.SDS.AdCaja
        Try
            Return adCaja.ActualizarPrecios(_ntasa)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerFormaPagoSistema(intCodigoCaja As Integer) As List(Of EntidadNegocio.FMS.TipoPago)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerFormaPagoSistema(intCodigoCaja)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' No arguments; returns AdCaja's Boolean answer as is.
    ''' </summary>
    Public Function ExistenCajasAbiertas() As Boolean
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ExistenCajasAbiertas
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Confirms, then saves the whole register list in one AdCaja.GuardarCaja call. Duplicate
    ''' stations are not checked here; DatoDuplicado is a separate call.
    ''' </summary>
    Public Function GuardarCaja(_listaCajas As List(Of EntidadNegocio.SDS.Caja)) As Boolean
        Dim blnResultado As Boolean = False
        Dim AdCaja As New Dato.SDS.AdCaja

        Try
            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                blnResultado = AdCaja.GuardarCaja(ObtenerXml_Caja(_listaCajas))
            End If

            Return blnResultado
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' One DETALLE per register with twelve columns in a fixed order, from ICAJA to ICAJATICKET. An
    ''' empty list sends a single DETALLE whose twelve elements are empty strings.
    ''' </summary>
    Private Function ObtenerXml_Caja(_listaCajas As List(Of EntidadNegocio.SDS.Caja)) As XElement
        Try
            If _listaCajas.Count > 0 Then
                Return <MAESTRO>
                           <%= From b In _listaCajas
                               Select <DETALLE>
                                          <ICAJA><%= b.NumeroCaja %></ICAJA>
                                          <VESTACION><%= b.NombreEstacion %></VESTACION>
                                          <VIMPRESORA><%= b.NombreImpresora %></VIMPRESORA>
                                          <VPUERTODISPLAY><%= b.PuertoDisplay %></VPUERTODISPLAY>
                                          <VMODELODISPLAY><%= b.ModeloDisplay %></VMODELODISPLAY>
                                          <BESCAJADELIVERY><%= b.EsCajaDelivery %></BESCAJADELIVERY>
                                          <BFACTURADELIVERY><%= b.FacturaDelivery %></BFACTURADELIVERY>
                                          <BCONSOLIDADELIVERY><%= b.ConsolidaDelivery %></BCONSOLIDADELIVERY>
                                          <BPULLIMPRESION><%= b.PullImpresion %></BPULLIMPRESION>
                                          <ICAJAIMPRESION><%= b.NroCajaImpresora %></ICAJAIMPRESION>
                                          <BACTIVO><%= b.Estatus %></BACTIVO>
                                          <ICAJATICKET><%= b.Tiquera %></ICAJATICKET>
                                      </DETALLE>
                           %>
                       </MAESTRO>

            Else
                Dim _XMaestro As New XElement(XName.Get("MAESTRO"))
                With _XMaestro
                    Dim _XDetalle As New XElement(XName.Get("DETALLE"))
                    With _XDetalle
                        .Add(New XElement(XName.Get("ICAJA"), ""))
                        .Add(New XElement(XName.Get("VESTACION"), ""))
                        .Add(New XElement(XName.Get("VIMPRESORA"), ""))
                        .Add(New XElement(XName.Get("VPUERTODISPLAY"), ""))
                        .Add(New XElement(XName.Get("VMODELODISPLAY"), ""))
                        .Add(New XElement(XName.Get("BESCAJADELIVERY"), ""))
                        .Add(New XElement(XName.Get("BFACTURADELIVERY"), ""))
                        .Add(New XElement(XName.Get("BCONSOLIDADELIVERY"), ""))
                        .Add(New XElement(XName.Get("BPULLIMPRESION"), ""))
                        .Add(New XElement(XName.Get("ICAJAIMPRESION"), ""))
                        .Add(New XElement(XName.Get("BACTIVO"), ""))
                        .Add(New XElement(XName.Get("ICAJATICKET"), ""))
                    End With
                    .Add(_XDetalle)
                End With
                Return _XMaestro
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the Caja list from AdCaja.ObtenerNrosCaja with no filter or prompt.
    ''' </summary>
    Public Function ObtenerNrosCajaImpresora() As List(Of EntidadNegocio.SDS.Caja)
        Dim adCaja As New Dato.SDS.AdCaja
        Try
            Return adCaja.ObtenerNrosCaja
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Passes the whole Caja entity to AdCaja without asking for confirmation and without building
    ''' XML.
    ''' </summary>
    Public Function ActualizarPrecioLista(_caja As EntidadNegocio.SDS.Caja) As Boolean
        Dim adCaja As New Dato.SDS.AdCaja
        Try
            Return adCaja.ActualizarPrecioLista(_caja)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Asks for confirmation first, then hands the whole Caja entity to AdCaja.GuardarTipoPago; no
    ''' XML is built for this save.
    ''' </summary>
    Public Function GuardarTipoPago(_caja As EntidadNegocio.SDS.Caja) As Boolean
        Dim blnResultado As Boolean = False
        Dim AdTipoPagoImpresora As New Dato.SDS.AdCaja

        Try
            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                blnResultado = AdTipoPagoImpresora.GuardarTipoPago(_caja)
            End If

            Return blnResultado
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Function ObtenerFormaPagoCajas() As List(Of EntidadNegocio.FMS.TipoPago)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerFormaPagoCajas()
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Asks for confirmation, then sends one XML payload covering every listed payment method's
    ''' per-register flags.
    ''' </summary>
    Public Function GuardarFormaPagoCajas(_listaFormaPagoCajas As List(Of EntidadNegocio.FMS.TipoPago)) As Boolean
        Dim blnResultado As Boolean = False
        Dim AdFormaPagoCaja As New Dato.SDS.AdCaja

        Try
            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                blnResultado = AdFormaPagoCaja.GuardarFormaPagoCajas(ObtenerXml_FormaPagoCaja(_listaFormaPagoCajas))
            End If

            Return blnResultado
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Each payment method becomes one DETALLE: its IFORMAPAGO id, then ten BCAJA columns read from
    ''' Caja1 to Caja10, then ten BDET columns read from Det1 to Det10. The layout has exactly ten
    ''' of each. An empty list gives one DETALLE of twenty-one empty elements.
    ''' </summary>
    Private Function ObtenerXml_FormaPagoCaja(_listaFormaPagoCajas As List(Of EntidadNegocio.FMS.TipoPago)) As XElement
        Try
            If _listaFormaPagoCajas.Count > 0 Then
                Return <MAESTRO>
                           <%= From b In _listaFormaPagoCajas
                               Select <DETALLE>
                                          <IFORMAPAGO><%= b.IdTipoPago %></IFORMAPAGO>
                                          <BCAJA1><%= b.Caja1 %></BCAJA1>
                                          <BCAJA2><%= b.Caja2 %></BCAJA2>
                                          <BCAJA3><%= b.Caja3 %></BCAJA3>
                                          <BCAJA4><%= b.Caja4 %></BCAJA4>
                                          <BCAJA5><%= b.Caja5 %></BCAJA5>
                                          <BCAJA6><%= b.Caja6 %></BCAJA6>
                                          <BCAJA7><%= b.Caja7 %></BCAJA7>
                                          <BCAJA8><%= b.Caja8 %></BCAJA8>
                                          <BCAJA9><%= b.Caja9 %></BCAJA9>
                                          <BCAJA10><%= b.Caja10 %></BCAJA10>
                                          <BDET1><%= b.Det1 %></BDET1>
                                          <BDET2><%= b.Det2 %></BDET2>
                                          <BDET3><%= b.Det3 %></BDET3>
                                          <BDET4><%= b.Det4 %></BDET4>
                                          <BDET5><%= b.Det5 %></BDET5>
                                          <BDET6><%= b.Det6 %></BDET6>
                                          <BDET7><%= b.Det7 %></BDET7>
                                          <BDET8><%= b.Det8 %></BDET8>
                                          <BDET9><%= b.Det9 %></BDET9>
                                          <BDET10><%= b.Det10 %></BDET10>
                                      </DETALLE>
                           %>
                       </MAESTRO>
            Else
                Dim _XMaestro As New XElement(XName.Get("MAESTRO"))
                With _XMaestro
                    Dim _XDetalle As New XElement(XName.Get("DETALLE"))
                    With _XDetalle
                        .Add(New XElement(XName.Get("IFORMAPAGO"), ""))
                        .Add(New XElement(XName.Get("BCAJA1"), ""))
                        .Add(New XElement(XName.Get("BCAJA2"), ""))
                        .Add(New XElement(XName.Get("BCAJA3"), ""))
                        .Add(New XElement(XName.Get("BCAJA4"), ""))
                        .Add(New XElement(XName.Get("BCAJA5"), ""))
                        .Add(New XElement(XName.Get("BCAJA6"), ""))
                        .Add(New XElement(XName.Get("BCAJA7"), ""))
                        .Add(New XElement(XName.Get("BCAJA8"), ""))
                        .Add(New XElement(XName.Get("BCAJA9"), ""))
                        .Add(New XElement(XName.Get("BCAJA10"), ""))

                        .Add(New XElement(XName.Get("BDET1"), ""))
                        .Add(New XElement(XName.Get("BDET2"), ""))
                        .Add(New XElement(XName.Get("BDET3"), ""))
                        .Add(New XElement(XName.Get("BDET4"), ""))
                        .Add(New XElement(XName.Get("BDET5"), ""))
                        .Add(New XElement(XName.Get("BDET6"), ""))
                        .Add(New XElement(XName.Get("BDET7"), ""))
                        .Add(New XElement(XName.Get("BDET8"), ""))
                        .Add(New XElement(XName.Get("BDET9"), ""))
                        .Add(New XElement(XName.Get("BDET10"), ""))
                    End With
                    .Add(_XDetalle)
                End With
                Return _XMaestro
            End If

        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' ObtenerDisplay, ObtenerMarcaDisplay and ObtenerPuertoDisplay take no argument, while
    ''' ObtenerModeloDisplay narrows by idMarca. All return TipoDisplay lists from AdCaja.
    ''' </summary>
    Public Function ObtenerDisplay() As List(Of EntidadNegocio.SDS.TipoDisplay)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerDisplay
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Display settings for one register number. There is no Finally, so the local simply goes out
    ''' of scope.
    ''' </summary>
    Public Function ObtenerCajaDisplay(NroCaja As Integer) As EntidadNegocio.SDS.Caja
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerCajaDisplay(NroCaja)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerMarcaDisplay() As List(Of EntidadNegocio.SDS.TipoDisplay)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerMarcaDisplay
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Asks for confirmation, then hands the whole Caja to AdCaja.GuardarTipoDisplay. Display port
    ''' and model also travel per register in ObtenerXml_Caja's VPUERTODISPLAY and VMODELODISPLAY
    ''' columns.
    ''' </summary>
    Public Function GuardarTipoDisplay(_caja As EntidadNegocio.SDS.Caja) As Boolean
        Dim blnResultado As Boolean = False
        Dim adCaja As New Dato.SDS.AdCaja

        Try
            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                blnResultado = adCaja.GuardarTipoDisplay(_caja)
            End If

            Return blnResultado
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerPuertoDisplay() As List(Of EntidadNegocio.SDS.TipoDisplay)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerPuertoDisplay
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Models filtered by the idMarca argument, which is forwarded unchanged.
    ''' </summary>
    Public Function ObtenerModeloDisplay(idMarca As Integer) As List(Of EntidadNegocio.SDS.TipoDisplay)
        Dim _adCaja As New Dato.SDS.AdCaja
        Try
            Return _adCaja.ObtenerModeloDisplay(idMarca)
        Catch ex As Exception
            Throw ex
        Finally
            _adCaja = Nothing
        End Try
    End Function

End Class
