''' <summary>
''' Data-access layer for point-of-sale cash registers (cajas): each public method creates its own
''' Conexion.AccesoDatos, adds named input parameters, runs one stored procedure and, for reads,
''' maps the returned IDataReader rows field by field onto entity objects such as SDS.Caja,
''' FMS.TipoPago and SDS.TipoDisplay. It covers several areas: register configuration, the
''' register's payment methods and points of sale, customer displays, fiscal-printer payment
''' mappings, and the register log (bitacora), where the status codes AB, BL and CE choose between
''' the insert and update procedures. The class holds no fields, so no state is carried between
''' calls; callers pass identifiers such as the register number or ICAJABITACORA from one result
''' into the next call. Every method handles failure the same way: it logs through
''' Utilidad.Excepcion and rethrows an ApplicationException whose message starts with "ERROR EN:".
''' Bulk saves send a whole XElement as one serialized XML string parameter.
''' </summary>
Public Class AdCaja

#Region "Query"

    Public Function ObtenerItem(ByVal texto As String, ByVal _buscarPor As EntidadNegocio.General.EnumBuscarPor.Caja) As EntidadNegocio.SDS.Caja
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Try
            Dim Item As EntidadNegocio.SDS.Caja
            ' For an enum value not handled by these three cases, none of the three key parameters
            ' is added, and only the three trailing DBNull parameters reach the procedure.
            Select Case _buscarPor
                Case EntidadNegocio.General.EnumBuscarPor.Caja.Caja
                    conn.AgregarParametro("@ICAJA", texto, ParameterDirection.Input)
                    conn.AgregarParametro("@VSERIEFISCAL", DBNull.Value, ParameterDirection.Input)
                    conn.AgregarParametro("@VESTACION", DBNull.Value, ParameterDirection.Input)
                Case EntidadNegocio.General.EnumBuscarPor.Caja.Serie
                    conn.AgregarParametro("@ICAJA", DBNull.Value, ParameterDirection.Input)
                    conn.AgregarParametro("@VSERIEFISCAL", texto, ParameterDirection.Input)
                    conn.AgregarParametro("@VESTACION", DBNull.Value, ParameterDirection.Input)
                Case EntidadNegocio.General.EnumBuscarPor.Caja.Estacion
                    conn.AgregarParametro("@ICAJA", DBNull.Value, ParameterDirection.Input)
                    conn.AgregarParametro("@VSERIEFISCAL", DBNull.Value, ParameterDirection.Input)
                    conn.AgregarParametro("@VESTACION", texto, ParameterDirection.Input)
            End Select
            ' These three parameters are always sent as DBNull, so the search key chosen above is
            ' the only non-null value this method passes to USP_CONCAJA.
            conn.AgregarParametro("@NMONTO", DBNull.Value, ParameterDirection.Input)
            conn.AgregarParametro("@TTIPOIMPRESORAFISCAL", DBNull.Value, ParameterDirection.Input)
            conn.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            ' EjecutarProcedimiento hands back an open reader. It stays open until the Finally
            ' block closes it, so all mapping happens before the method returns.
            rs = conn.EjecutarProcedimiento("USP_CONCAJA")
            ' Item starts as Nothing, so a search that finds no row returns Nothing rather than an
            ' empty Caja; callers have to check for it.
            Item = Nothing
            If rs.Read() Then
                Item = New EntidadNegocio.SDS.Caja
                ' Each column is located by name through GetOrdinal, so column order in the result
                ' set does not matter. Every named column must exist, or IndexOutOfRangeException
                ' is raised. The typed getters GetInt32, GetString and GetDecimal throw when a
                ' column holds NULL, so these columns must come back non-null.
                Item.NumeroCaja = rs.GetInt32(rs.GetOrdinal("ICAJA"))
                Item.Serie = rs.GetString(rs.GetOrdinal("VSERIEFISCAL"))
                Item.NombreEstacion = rs.GetString(rs.GetOrdinal("VESTACION"))
                ' NMONTO is read as Decimal and converted to Double. For example, 1500.25 stays
                ' 1500.25, but a decimal with more significant digits than a Double holds loses
                ' the extra digits.
                Item.MontoApertura = Convert.ToDouble(rs.GetDecimal(rs.GetOrdinal("NMONTO")))
                ' The stored number is converted to the Impresoras enum without checking that a
                ' named member has that value.
                Item.TipoImpresoraFiscal = CType(rs.GetValue(rs.GetOrdinal("TTIPOIMPRESORAFISCAL")), EntidadNegocio.General.EnumImpresoras.Impresoras)
                ' IIf converts the raw column object to Boolean: a bit 1 yields True and 0 yields
                ' False. A NULL in the column fails that conversion and ends up as an
                ' ApplicationException.
                Item.UsaDisplay = IIf(rs.GetValue(rs.GetOrdinal("BUSADISPLAY")), True, False)
                Item.PuertoDisplay = rs.GetString(rs.GetOrdinal("VPUERTODISPLAY"))
                Item.TipoDisplay = CType(rs.GetValue(rs.GetOrdinal("TTIPODISPLAY")), EntidadNegocio.General.EnumDisplay.Displays)
                Item.ModeloDisplay = rs.GetString(rs.GetOrdinal("VMODELODISPLAY"))
                Item.MensajeInicialDisplay1 = rs.GetString(rs.GetOrdinal("VMENSAJEINICIALDISPLAY1"))
                Item.MensajeInicialDisplay2 = rs.GetString(rs.GetOrdinal("VMENSAJEINICIALDISPLAY2"))
                ' Activo is filled with the integers 1 or 0, unlike the neighbouring flags, which
                ' are filled with True or False.
                Item.Activo = IIf(rs.GetValue(rs.GetOrdinal("BACTIVO")), 1, 0)
                Item.EsCajaDelivery = IIf(rs.GetValue(rs.GetOrdinal("BESCAJADELIVERY")), True, False)
                Item.FacturaDelivery = IIf(rs.GetValue(rs.GetOrdinal("BFACTURADELIVERY")), True, False)
                Item.ConsolidaDelivery = IIf(rs.GetValue(rs.GetOrdinal("BCONSOLIDADELIVERY")), True, False)
                ' ICAJAIMPRESORA is stored separately from ICAJA, so NroCajaImpresora and
                ' NumeroCaja can hold different numbers for the same register.
                Item.NroCajaImpresora = rs.GetInt32(rs.GetOrdinal("ICAJAIMPRESORA"))
                ' AplicaIGTV is read from the BIGTF column. Only this single-row lookup fills it;
                ' neither ObtenerItems overload does.
                Item.AplicaIGTV = IIf(rs.GetValue(rs.GetOrdinal("BIGTF")), True, False)
                Item.Tiquera = rs.GetInt32(rs.GetOrdinal("ICAJATICKET"))
                Item.DescripcionTik = rs.GetString(rs.GetOrdinal("VDESCRIPCION"))
                Item.Ancho = rs.GetInt32(rs.GetOrdinal("ANCHO"))
                ' EsPullFiscal comes from BPULLIMPRESION, while EsPullTicket has its own
                ' BPULLTICKET column.
                Item.EsPullFiscal = IIf(rs.GetValue(rs.GetOrdinal("BPULLIMPRESION")), True, False)
                Item.EsPullTicket = IIf(rs.GetValue(rs.GetOrdinal("BPULLTICKET")), True, False)
                Item.DescripcionTikCaja = rs.GetString(rs.GetOrdinal("VDESCRIPCIONTICKETCAJA"))
            End If
            Return Item
        Catch ex As Exception
            ' Failures of this lookup are logged under the name ObtenerCajaPorEstacion, which is
            ' the label to search for in the log. The rethrown ApplicationException carries only
            ' the message text and does not attach ex as InnerException, so the caller does not
            ' receive the original stack trace.
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerCajaPorEstacion")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerCajaPorEstacion" & ex.Message)
        Finally
            ' rs is still Nothing if EjecutarProcedimiento itself failed, which is why it is
            ' checked here; the connection is disposed in every case.
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Lists registers with no filter: all six USP_CONCAJA parameters are sent as DBNull. This
    ''' overload maps a wider set of columns than the filtered ones, adding the IP, printer name and
    ''' model, EstatusCaja and the raw Estatus. It does not fill Activo or AplicaIGTV. Because the
    ''' list is created before the Try block, an empty result gives an empty list, not Nothing.
    ''' </summary>
    Public Function ObtenerItems() As List(Of EntidadNegocio.SDS.Caja)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.SDS.Caja)
        Try
            conn.AgregarParametro("@ICAJA", DBNull.Value, ParameterDirection.Input)
            conn.AgregarParametro("@VSERIEFISCAL", DBNull.Value, ParameterDirection.Input)
            conn.AgregarParametro("@VESTACION", DBNull.Value, ParameterDirection.Input)
            conn.AgregarParametro("@NMONTO", DBNull.Value, ParameterDirection.Input)
            conn.AgregarParametro("@TTIPOIMPRESORAFISCAL", DBNull.Value, ParameterDirection.Input)
            conn.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            rs = conn.EjecutarProcedimiento("USP_CONCAJA")

            Dim Item As EntidadNegocio.SDS.Caja = Nothing
            ' Each pass builds a fresh Caja, so list entries never share an instance. Setting Item
            ' to Nothing after Add only drops the local reference.
            While (rs.Read())
                Item = New EntidadNegocio.SDS.Caja
                Item.NumeroCaja = rs.GetInt32(rs.GetOrdinal("ICAJA"))
                Item.Serie = rs.GetString(rs.GetOrdinal("VSERIEFISCAL"))
                Item.NombreEstacion = rs.GetString(rs.GetOrdinal("VESTACION"))
                Item.MontoApertura = Convert.ToDouble(rs.GetDecimal(rs.GetOrdinal("NMONTO")))
                Item.TipoImpresoraFiscal = CType(rs.GetValue(rs.GetOrdinal("TTIPOIMPRESORAFISCAL")), EntidadNegocio.General.EnumImpresoras.Impresoras)
                Item.UsaDisplay = IIf(rs.GetValue(rs.GetOrdinal("BUSADISPLAY")), True, False)
                Item.PuertoDisplay = rs.GetString(rs.GetOrdinal("VPUERTODISPLAY"))
                Item.TipoDisplay = CType(rs.GetValue(rs.GetOrdinal("TTIPODISPLAY")), EntidadNegocio.General.EnumDisplay.Displays)
                Item.ModeloDisplay = rs.GetString(rs.GetOrdinal("VMODELODISPLAY"))
                Item.MensajeInicialDisplay1 = rs.GetString(rs.GetOrdinal("VMENSAJEINICIALDISPLAY1"))
                Item.MensajeInicialDisplay2 = rs.GetString(rs.GetOrdinal("VMENSAJEINICIALDISPLAY2"))
                ' Only this overload reads VIPCAJA, VIMPRESORA, VMODELO and CESTATUS. USP_CONCAJA
                ' must still return them here, or GetOrdinal throws and the whole list fails.
                Item.IpCaja = rs.GetString(rs.GetOrdinal("VIPCAJA"))
                ' Estatus receives the BACTIVO value unconverted, whereas the filtered overload
                ' puts the same column into Activo as 1 or 0.
                Item.Estatus = rs.GetValue(rs.GetOrdinal("BACTIVO"))
                Item.NombreImpresora = rs.GetString(rs.GetOrdinal("VIMPRESORA"))
                Item.ModeloImpresora = rs.GetString(rs.GetOrdinal("VMODELO"))
                ' BPULLIMPRESION feeds both PullImpresion and EsPullFiscal, so on items from this
                ' method the two properties always hold the same value.
                Item.PullImpresion = IIf(rs.GetValue(rs.GetOrdinal("BPULLIMPRESION")), True, False)
                Item.NroCajaImpresora = rs.GetInt32(rs.GetOrdinal("ICAJAIMPRESORA"))
                Item.EsCajaDelivery = IIf(rs.GetValue(rs.GetOrdinal("BESCAJADELIVERY")), True, False)
                Item.FacturaDelivery = IIf(rs.GetValue(rs.GetOrdinal("BFACTURADELIVERY")), True, False)
                Item.ConsolidaDelivery = IIf(rs.GetValue(rs.GetOrdinal("BCONSOLIDADELIVERY")), True, False)
                ' CESTATUS holds the register's status string. GuardarCierre and GuardarApertura
                ' branch on the codes AB, BL and CE in this same property.
                Item.EstatusCaja = rs.GetString(rs.GetOrdinal("CESTATUS"))
                Item.Tiquera = rs.GetInt32(rs.GetOrdinal("ICAJATICKET"))
                Item.DescripcionTik = rs.GetString(rs.GetOrdinal("VDESCRIPCION"))
                Item.Ancho = rs.GetInt32(rs.GetOrdinal("ANCHO"))
                Item.EsPullFiscal = IIf(rs.GetValue(rs.GetOrdinal("BPULLIMPRESION")), True, False)
                Item.EsPullTicket = IIf(rs.GetValue(rs.GetOrdinal("BPULLTICKET")), True, False)
                Item.DescripcionTikCaja = rs.GetString(rs.GetOrdinal("VDESCRIPCIONTICKETCAJA"))
                lista.Add(Item)
                Item = Nothing
            End While

            Return lista

        Catch ex As Exception
            ' Both list overloads log under the same ObtenerListaCaja label, so the log entry
            ' alone does not tell which overload failed.
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerListaCaja")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerListaCaja" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try

    End Function

    ''' <summary>
    ''' Uses the same key selection as ObtenerItem but returns every matching row instead of the
    ''' first. It maps a smaller set of columns: no IP, printer name or model, delivery flags or
    ''' EstatusCaja. An empty list means nothing matched.
    ''' </summary>
    Public Function ObtenerItems(ByVal texto As String, ByVal _buscarPor As EntidadNegocio.General.EnumBuscarPor.Caja) As List(Of EntidadNegocio.SDS.Caja)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.SDS.Caja)
        Try
            Select Case _buscarPor
                Case EntidadNegocio.General.EnumBuscarPor.Caja.Caja
                    conn.AgregarParametro("@ICAJA", texto, ParameterDirection.Input)
                    conn.AgregarParametro("@VSERIEFISCAL", DBNull.Value, ParameterDirection.Input)
                    conn.AgregarParametro("@VESTACION", DBNull.Value, ParameterDirection.Input)
                Case EntidadNegocio.General.EnumBuscarPor.Caja.Serie
                    conn.AgregarParametro("@ICAJA", DBNull.Value, ParameterDirection.Input)
                    conn.AgregarParametro("@VSERIEFISCAL", texto, ParameterDirection.Input)
                    conn.AgregarParametro("@VESTACION", DBNull.Value, ParameterDirection.Input)
                Case EntidadNegocio.General.EnumBuscarPor.Caja.Estacion
                    conn.AgregarParametro("@ICAJA", DBNull.Value, ParameterDirection.Input)
                    conn.AgregarParametro("@VSERIEFISCAL", DBNull.Value, ParameterDirection.Input)
                    conn.AgregarParametro("@VESTACION", texto, ParameterDirection.Input)
            End Select
            conn.AgregarParametro("@TTIPOIMPRESORAFISCAL", DBNull.Value, ParameterDirection.Input)
            conn.AgregarParametro("@NMONTO", DBNull.Value, ParameterDirection.Input)
            conn.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)

            rs = conn.EjecutarProcedimiento("USP_CONCAJA")

            Dim Item As EntidadNegocio.SDS.Caja = Nothing
            While (rs.Read())
                Item = New EntidadNegocio.SDS.Caja
                Item.NumeroCaja = rs.GetInt32(rs.GetOrdinal("ICAJA"))
                Item.Serie = rs.GetString(rs.GetOrdinal("VSERIEFISCAL"))
                Item.NombreEstacion = rs.GetString(rs.GetOrdinal("VESTACION"))
                Item.MontoApertura = Convert.ToDouble(rs.GetDecimal(rs.GetOrdinal("NMONTO")))
                Item.TipoImpresoraFiscal = CType(rs.GetValue(rs.GetOrdinal("TTIPOIMPRESORAFISCAL")), EntidadNegocio.General.EnumImpresoras.Impresoras)
                Item.UsaDisplay = IIf(rs.GetValue(rs.GetOrdinal("BUSADISPLAY")), True, False)
                Item.PuertoDisplay = rs.GetString(rs.GetOrdinal("VPUERTODISPLAY"))
                Item.TipoDisplay = CType(rs.GetValue(rs.GetOrdinal("TTIPODISPLAY")), EntidadNegocio.General.EnumDisplay.Displays)
                Item.ModeloDisplay = rs.GetString(rs.GetOrdinal("VMODELODISPLAY"))
                Item.MensajeInicialDisplay1 = rs.GetString(rs.GetOrdinal("VMENSAJEINICIALDISPLAY1"))
                Item.MensajeInicialDisplay2 = rs.GetString(rs.GetOrdinal("VMENSAJEINICIALDISPLAY2"))
                ' Activo gets 1 or 0 from BACTIVO, exactly as in ObtenerItem.
                Item.Activo = IIf(rs.GetValue(rs.GetOrdinal("BACTIVO")), 1, 0)
                Item.NroCajaImpresora = rs.GetInt32(rs.GetOrdinal("ICAJAIMPRESORA"))
                Item.Tiquera = rs.GetInt32(rs.GetOrdinal("ICAJATICKET"))
                Item.DescripcionTik = rs.GetString(rs.GetOrdinal("VDESCRIPCION"))
                Item.Ancho = rs.GetInt32(rs.GetOrdinal("ANCHO"))
                Item.EsPullFiscal = IIf(rs.GetValue(rs.GetOrdinal("BPULLIMPRESION")), True, False)
                Item.EsPullTicket = IIf(rs.GetValue(rs.GetOrdinal("BPULLTICKET")), True, False)
                Item.DescripcionTikCaja = rs.GetString(rs.GetOrdinal("VDESCRIPCIONTICKETCAJA"))
                lista.Add(Item)
                Item = Nothing
            End While

            Return lista

        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerListaCaja")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerListaCaja" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try

    End Function

    Public Function ObtenerListaPuntoVenta(ByVal intCodigo As Integer) As List(Of EntidadNegocio.FMS.CuentaBanco)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.FMS.CuentaBanco)
        Try
            conn.AgregarParametro("@ICAJA", intCodigo, ParameterDirection.Input)
            conn.AgregarParametro("@IPUNTOVENTA", DBNull.Value, ParameterDirection.Input)
            conn.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONCAJAPUNTOVENTA")
            Dim items As EntidadNegocio.FMS.CuentaBanco
            While (rs.Read())
                items = New EntidadNegocio.FMS.CuentaBanco
                items.Id = rs.GetInt32(rs.GetOrdinal("IPUNTOVENTA"))
                items.Descripcion = rs.GetString(rs.GetOrdinal("VREFERENCIA"))
                ' The bit is mapped onto EnumEstatus.Registro: BACTIVO = 1 gives Activo and 0
                ' gives Inactivo. The payment-method and user lists in this class use the same
                ' mapping.
                items.Estatus = IIf(rs.GetValue(rs.GetOrdinal("BACTIVO")), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
                lista.Add(items)
                items = Nothing
            End While
            Return lista
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerListaPuntoVenta")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerListaPuntoVenta" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    Public Function ObtenerListaTipoPagos(ByVal intCodigo As Integer) As List(Of EntidadNegocio.FMS.TipoPago)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.FMS.TipoPago)
        Try
            conn.AgregarParametro("@ICAJA", intCodigo, ParameterDirection.Input)
            conn.AgregarParametro("@IFORMAPAGO", DBNull.Value, ParameterDirection.Input)
            conn.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input)
            '0 indica que devolvera los registros editables 
            conn.AgregarParametro("@EDITABLES", 0, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONCAJAFORMAPAGO")
            Dim Item As EntidadNegocio.FMS.TipoPago
            While (rs.Read())
                Item = New EntidadNegocio.FMS.TipoPago
                Item.IdTipoPago = rs.GetInt32(rs.GetOrdinal("IFORMAPAGOSISTEMA"))
                Item.Descripcion = rs.GetString(rs.GetOrdinal("VFORMAPAGOSISTEMA"))
                ' FactorValor keeps NTASA as a Decimal, while MontoIGTF below is converted to
                ' Double, so the two rates end up in different numeric types.
                Item.FactorValor = rs.GetDecimal(rs.GetOrdinal("NTASA"))
                Item.Status = IIf(rs.GetValue(rs.GetOrdinal("BACTIVO")), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
                ' PtoVtaPredeterminado here takes BPTOVTAPREDETERMINADO alone. ObtenerFormaPago
                ' and ObtenerFormaPagoSistema additionally require BPUNTOVENTA.
                Item.PtoVtaPredeterminado = IIf(rs.GetValue(rs.GetOrdinal("BPTOVTAPREDETERMINADO")), 1, 0)
                Item.IdFormaPagoImpresora = rs.GetInt32(rs.GetOrdinal("IFORMAPAGOIMPRESORA"))
                Item.FormaPagoImpresora = rs.GetString(rs.GetOrdinal("VFORMAPAGOIMPRESORA"))
                Item.ImpuestoIGTF = rs.GetInt32(rs.GetOrdinal("IIMPUESTOPAGO"))
                Item.MontoIGTF = Convert.ToDouble(rs.GetDecimal(rs.GetOrdinal("DTASAIMPUESTOPAGO")))
                lista.Add(Item)
                Item = Nothing
            End While
            Return lista
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerListaTipoPago")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerListaTipoPago" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Builds FacturaPago entries for the rows USP_CONCAJAPUNTOVENTADISPONIBLE returns for the
    ''' register. Each row supplies only IFORMAPAGO, ICAJA and ICAJABITACORA. The payment id and
    ''' description on the result come from a second lookup through AdTipoPago.ObtenerItem, which
    ''' runs once per row while this reader is still open.
    ''' </summary>
    Public Function ObtenerCajaPuntoVentaDisponible(ByVal intCodigo As Integer) As List(Of EntidadNegocio.SDS.FacturaPago)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim listaTipoPago As New List(Of EntidadNegocio.FMS.TipoPago)
        Dim adcuentaBanco As Dato.FMS.AdTipoPago
        Try
            conn.AgregarParametro("@ICAJA", intCodigo, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONCAJAPUNTOVENTADISPONIBLE")
            Dim items As New List(Of EntidadNegocio.SDS.FacturaPago)
            Dim item As EntidadNegocio.SDS.FacturaPago
            Dim itemPunto As EntidadNegocio.FMS.TipoPago
            adcuentaBanco = New Dato.FMS.AdTipoPago
            While (rs.Read())
                item = New EntidadNegocio.SDS.FacturaPago
                itemPunto = New EntidadNegocio.FMS.TipoPago
                ' This temporary TipoPago only carries the row's id into ObtenerItem and is then
                ' replaced by the object that call returns.
                itemPunto.IdTipoPago = rs.GetInt32(rs.GetOrdinal("IFORMAPAGO"))
                itemPunto = adcuentaBanco.ObtenerItem(itemPunto.IdTipoPago)
                ' IdTipoPago and Descripcion are taken from the looked-up object, not from the
                ' row, so they reflect whatever ObtenerItem returned for that id.
                item.IdTipoPago = itemPunto.IdTipoPago
                item.Descripcion = itemPunto.Descripcion
                item.NumeroCaja = rs.GetInt32(rs.GetOrdinal("ICAJA"))
                ' ICAJABITACORA ties the entry to one register opening. It is the same key that
                ' the movement, status and log methods below take as _idApertura, _NroApertura or
                ' NumeroApertura.
                item.NumeroCajaBitacora = rs.GetInt32(rs.GetOrdinal("ICAJABITACORA"))
                items.Add(item)
                itemPunto = Nothing
                item = Nothing
            End While
            Return items
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerCajaPuntoVentaDisponible")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerCajaPuntoVentaDisponible" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    Public Function ObtenerListaUsuarios(ByVal intCodigo As Integer) As List(Of EntidadNegocio.RALBETO.Usuario)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.RALBETO.Usuario)
        Try
            conn.AgregarParametro("@ICAJA", intCodigo, ParameterDirection.Input)
            conn.AgregarParametro("@IUSUARIO", DBNull.Value, ParameterDirection.Input)
            conn.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONCAJAUSUARIO")
            Dim item As EntidadNegocio.RALBETO.Usuario
            While (rs.Read())
                item = New EntidadNegocio.RALBETO.Usuario
                item.Codigo = rs.GetInt32(rs.GetOrdinal("IUSUARIO"))
                item.Status = IIf(rs.GetValue(rs.GetOrdinal("BACTIVO")), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
                lista.Add(item)
                item = Nothing
            End While
            Return lista
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerListaUsuarios")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerListaUsuarios" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    Public Function ObtenerEstaciones() As List(Of EntidadNegocio.RALBETO.Usuario)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.RALBETO.Usuario)
        Try
            conn.AgregarParametro("@IESTACION", DBNull.Value, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONESTACION")
            Dim item As EntidadNegocio.RALBETO.Usuario
            While (rs.Read())
                item = New EntidadNegocio.RALBETO.Usuario
                item.Codigo = rs.GetInt32(rs.GetOrdinal("IESTACION"))
                item.Estacion = rs.GetString(rs.GetOrdinal("VNOMBRE"))
                lista.Add(item)
                item = Nothing
            End While
            Return lista
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerEstaciones")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerEstaciones" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

#End Region
#Region "Transacciones"

    ''' <summary>
    ''' Sends the whole register definition as one XML string to USP_ACT_CAJAXML. XElement.ToString
    ''' produces indented XML, and that text is what the procedure receives. The method returns True
    ''' once the call completes; any failure surfaces as an exception, never as False.
    ''' </summary>
    Public Function GuardarCaja(ByVal XmlCaja As XElement) As Boolean
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.AgregarParametro("@DATOS", XmlCaja.ToString, ParameterDirection.Input)
            conn.EjecutarProcedimiento("USP_ACT_CAJAXML")

            Return True

        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".GuardarCaja")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarCaja: " & ex.Message)
        Finally
            conn.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Returns the NSALDO balance for the customer reference, or 0 when the procedure returns no
    ''' row. A customer with no row and one with a zero balance therefore look the same to the
    ''' caller.
    ''' </summary>
    Public Function ObtenerSaldoNotaCreditoCliente(ByVal _cliente As String) As Decimal
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim Itm As Decimal = 0
        Try
            conn.AgregarParametro("@VREFERENCIA", _cliente, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONNOTACREDITOSALDO")
            If rs.Read() Then
                Itm = rs.GetDecimal(rs.GetOrdinal("NSALDO"))
            End If
            Return Itm
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerSaldoNotaCreditoCliente")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerSaldoNotaCreditoCliente: " & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function
    Public Function ObtenerFormaPago(ByVal intCodigo As Integer, Optional NoEditables As Boolean = False) As List(Of EntidadNegocio.FMS.TipoPago)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.FMS.TipoPago)
        Try
            conn.AgregarParametro("@ICAJA", intCodigo, ParameterDirection.Input)
            conn.AgregarParametro("@IFORMAPAGO", DBNull.Value, ParameterDirection.Input)
            conn.AgregarParametro("@BACTIVO", DBNull.Value, ParameterDirection.Input)
            If NoEditables Then
                '0 indica que devolvera los registros editables 
                conn.AgregarParametro("@EDITABLES", 0, ParameterDirection.Input)
            End If
            rs = conn.EjecutarProcedimiento("USP_CONCAJAFORMAPAGO")
            Dim Item As EntidadNegocio.FMS.TipoPago
            While (rs.Read())
                Item = New EntidadNegocio.FMS.TipoPago
                Item.IdTipoPago = rs.GetInt32(rs.GetOrdinal("IFORMAPAGOSISTEMA"))
                Item.Descripcion = rs.GetString(rs.GetOrdinal("VFORMAPAGOSISTEMA"))
                ' Seleccionado and Status both derive from BACTIVO: Seleccionado as 1 or 0, and
                ' Status as the Registro enum value.
                Item.Seleccionado = IIf(rs.GetValue(rs.GetOrdinal("BACTIVO")), 1, 0)
                Item.PtoVenta = IIf(rs.GetValue(rs.GetOrdinal("BPUNTOVENTA")), 1, 0)
                Item.Tasa = rs.GetDecimal(rs.GetOrdinal("NTASA"))
                Item.BEfectivo = IIf(rs.GetValue(rs.GetOrdinal("BEFECTIVO")), 1, 0)
                Item.Status = IIf(rs.GetValue(rs.GetOrdinal("BACTIVO")), EntidadNegocio.General.EnumEstatus.Registro.Activo, EntidadNegocio.General.EnumEstatus.Registro.Inactivo)
                Item.Banco = IIf(rs.GetValue(rs.GetOrdinal("BBANCO")), 1, 0)
                ' A method is flagged as the default point of sale only if it is also a point of
                ' sale. With BPUNTOVENTA = 0 and BPTOVTAPREDETERMINADO = 1 the result is 0; with
                ' both set to 1 it is 1. CBool turns each raw column into a Boolean before the two
                ' are combined.
                Item.PtoVtaPredeterminado = IIf(CBool(rs.GetValue(rs.GetOrdinal("BPUNTOVENTA"))) And CBool(rs.GetValue(rs.GetOrdinal("BPTOVTAPREDETERMINADO"))), 1, 0)
                Item.IdFormaPagoImpresora = rs.GetInt32(rs.GetOrdinal("IFORMAPAGOIMPRESORA"))
                Item.FormaPagoImpresora = rs.GetString(rs.GetOrdinal("VFORMAPAGOIMPRESORA"))
                Item.Cantidad = IIf(rs.GetValue(rs.GetOrdinal("BCANTIDAD")), 1, 0)
                Item.ImpuestoIGTF = rs.GetInt32(rs.GetOrdinal("IIMPUESTOPAGO"))
                ' DTASAIMPUESTOPAGO is converted from Decimal to Double for MontoIGTF, while
                ' ImpuestoIGTF keeps IIMPUESTOPAGO as an Integer.
                Item.MontoIGTF = Convert.ToDouble(rs.GetDecimal(rs.GetOrdinal("DTASAIMPUESTOPAGO")))
                lista.Add(Item)
                Item = Nothing
            End While
            Return lista
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerFormaPago")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerFormaPago" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Saves each payment method in _caja.ListaTipoPagos through its own AccesoDatos and its own
    ''' USP_MODCAJAFORMAPAGO call, keyed by the register number and IdTipoPago. The calls are
    ''' separate, so when one fails, the items before it have already been sent by the time the
    ''' exception is raised. An empty list makes no calls and returns True.
    ''' </summary>
    Public Function GuardarTipoPago(ByVal _caja As EntidadNegocio.SDS.Caja) As Boolean
        Dim conn As New Conexion.AccesoDatos
        Try
            For Each item As EntidadNegocio.FMS.TipoPago In _caja.ListaTipoPagos
                Dim subConn As New Conexion.AccesoDatos
                subConn.AgregarParametro("@ICAJA", _caja.NumeroCaja, ParameterDirection.Input)
                subConn.AgregarParametro("@IFORMAPAGO", item.IdTipoPago, ParameterDirection.Input)
                subConn.AgregarParametro("@BACTIVO", item.Seleccionado, ParameterDirection.Input)
                subConn.AgregarParametro("@BPUNTOVENTA", item.PtoVenta, ParameterDirection.Input)
                subConn.AgregarParametro("@NTASA", item.Tasa, ParameterDirection.Input)
                ' PtoVtaPredeterminado is turned into 1 or 0 through IIf, while Seleccionado,
                ' PtoVenta and Tasa are passed exactly as stored on the item.
                subConn.AgregarParametro("@BPTOVTAPREDETERMINADO", IIf(item.PtoVtaPredeterminado, 1, 0), ParameterDirection.Input)
                subConn.EjecutarProcedimiento("USP_MODCAJAFORMAPAGO")
                subConn.Dispose()
            Next
            Return True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".GuardarTipoPago")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarTipoPago: " & ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' Runs USP_MODIPCAJA with no parameters, so what it updates is decided entirely inside the
    ''' procedure. Returns True when the call completes.
    ''' </summary>
    Public Function GuardarIPCaja() As Boolean
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.EjecutarProcedimiento("USP_MODIPCAJA")
            Return True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".USP_MODIPCAJA")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: USP_MODIPCAJA: " & ex.Message)
        Finally
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Takes the rate of the payment method whose Descripcion equals "DOLARES" and passes it to
    ''' USP_ACTTASAPRECIOLISTA. If ListaTipoPagos has no such entry, Find returns Nothing and
    ''' reading Tasa raises NullReferenceException, which the caller receives as an
    ''' ApplicationException. If several entries match, Find uses the first in list order.
    ''' </summary>
    Public Function ActualizarPrecioLista(ByVal _caja As EntidadNegocio.SDS.Caja) As Boolean
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.AgregarParametro("@NTASA", _caja.ListaTipoPagos.Find(Function(x) x.Descripcion = "DOLARES").Tasa, ParameterDirection.Input)
            conn.EjecutarProcedimiento("USP_ACTTASAPRECIOLISTA")
            Return True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ActualizarPrecioLista")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarPrecioLista: " & ex.Message)
        Finally
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Sends _ntasa to USP_ACTTASA only. The price-list procedure USP_ACTTASAPRECIOLISTA is run by
    ''' ActualizarPrecios and ActualizarPrecioLista, not by this method.
    ''' </summary>
    Public Function ActualizarTasa(ByVal _ntasa As Decimal) As Boolean
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.AgregarParametro("@NTASA", _ntasa, ParameterDirection.Input)
            conn.EjecutarProcedimiento("USP_ACTTASA")
            Return True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".USP_ACTTASA")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: USP_ACTTASA: " & ex.Message)
        Finally
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Runs the same procedure as ActualizarPrecioLista, but takes the rate directly instead of
    ''' looking it up in a register's payment methods, so no DOLARES entry is needed.
    ''' </summary>
    Public Function ActualizarPrecios(ByVal _ntasa As Decimal) As Boolean
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.AgregarParametro("@NTASA", _ntasa, ParameterDirection.Input)
            conn.EjecutarProcedimiento("USP_ACTTASAPRECIOLISTA")
            Return True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ActualizarPrecios")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ActualizarPrecios: " & ex.Message)
        Finally
            conn.Dispose()
        End Try
    End Function

    Public Function ObtenerDisplay() As List(Of EntidadNegocio.SDS.TipoDisplay)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.SDS.TipoDisplay)
        Try
            conn.AgregarParametro("@IDISPLAY", DBNull.Value, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONDISPLAY")
            Dim Item As EntidadNegocio.SDS.TipoDisplay
            While (rs.Read())
                Item = New EntidadNegocio.SDS.TipoDisplay
                Item.IdDisplay = rs.GetInt32(rs.GetOrdinal("IDISPLAY"))
                Item.Descripcion = rs.GetString(rs.GetOrdinal("VDESCRIPCION"))
                lista.Add(Item)
                Item = Nothing
            End While
            Return lista
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenersDisplay")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenersDisplay" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Loads one register's display setup: ICAJA and VESTACION go onto the Caja, and a new
    ''' TipoDisplay under TDisplay holds the model, brand and port ids with their names. Returns
    ''' Nothing when the register has no row. A non-Nothing result has exactly the fields
    ''' GuardarTipoDisplay reads back.
    ''' </summary>
    Public Function ObtenerCajaDisplay(ByVal NroCaja As Integer) As EntidadNegocio.SDS.Caja
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.AgregarParametro("@ICAJA", NroCaja, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONCAJADISPLAY")
            Dim Item As EntidadNegocio.SDS.Caja = Nothing
            If rs.Read() Then
                Item = New EntidadNegocio.SDS.Caja

                Item.NumeroCaja = rs.GetInt32(rs.GetOrdinal("ICAJA"))
                Item.NombreEstacion = rs.GetString(rs.GetOrdinal("VESTACION"))

                ' TDisplay is created here, so any Caja returned by this method has it set before
                ' the brand and port fields are written into it.
                Item.TDisplay = New EntidadNegocio.SDS.TipoDisplay()
                Item.TDisplay.IdDisplay = rs.GetInt32(rs.GetOrdinal("IDISPLAY"))
                Item.TDisplay.Modelo = rs.GetString(rs.GetOrdinal("VMODELO"))
                Item.TDisplay.Descripcion = rs.GetString(rs.GetOrdinal("VDESCRIPCION"))

                Item.TDisplay.IdMarca = rs.GetInt32(rs.GetOrdinal("IMARCA"))
                Item.TDisplay.Marca = rs.GetString(rs.GetOrdinal("MARCA"))

                Item.TDisplay.IdPuerto = rs.GetInt32(rs.GetOrdinal("IPUERTO"))
                Item.TDisplay.Puerto = rs.GetString(rs.GetOrdinal("PUERTO"))

                Item.MensajeInicialDisplay1 = rs.GetString(rs.GetOrdinal("VMENSAJEINICIALDISPLAY1"))
                Item.MensajeInicialDisplay2 = rs.GetString(rs.GetOrdinal("VMENSAJEINICIALDISPLAY2"))
            End If
            Return Item
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerCajaDisplay")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerCajaDisplay" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    Public Function ObtenerModeloDisplay(ByVal IdMarca As Integer) As List(Of EntidadNegocio.SDS.TipoDisplay)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.SDS.TipoDisplay)
        Try
            conn.AgregarParametro("@IDISPLAY", DBNull.Value, ParameterDirection.Input)
            conn.AgregarParametro("@IMARCA", IdMarca, ParameterDirection.Input)

            rs = conn.EjecutarProcedimiento("USP_CONMODELODISPLAY")
            Dim Item As EntidadNegocio.SDS.TipoDisplay
            While (rs.Read())
                Item = New EntidadNegocio.SDS.TipoDisplay
                Item.IdDisplay = rs.GetInt32(rs.GetOrdinal("IDISPLAY"))
                Item.IdMarca = rs.GetInt32(rs.GetOrdinal("IMARCA"))
                Item.Modelo = rs.GetString(rs.GetOrdinal("VMODELO"))
                Item.Descripcion = rs.GetString(rs.GetOrdinal("VDESCRIPCION"))
                Item.Activo = IIf(rs.GetValue(rs.GetOrdinal("BACTIVO")), True, False)
                lista.Add(Item)
                Item = Nothing
            End While
            Return lista
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerModeloDisplay")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerModeloDisplay" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Ports are also returned as TipoDisplay objects: IdPuerto holds IPUERTO, and the port name
    ''' from VDESCRIPCION goes into Puerto, not Descripcion.
    ''' </summary>
    Public Function ObtenerPuertoDisplay() As List(Of EntidadNegocio.SDS.TipoDisplay)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.SDS.TipoDisplay)
        Try
            conn.AgregarParametro("@IPUERTO", DBNull.Value, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONPUERTODISPLAY")
            Dim Item As EntidadNegocio.SDS.TipoDisplay
            While (rs.Read())
                Item = New EntidadNegocio.SDS.TipoDisplay
                Item.IdPuerto = rs.GetInt32(rs.GetOrdinal("IPUERTO"))
                Item.Puerto = rs.GetString(rs.GetOrdinal("VDESCRIPCION"))
                Item.Activo = IIf(rs.GetValue(rs.GetOrdinal("BACTIVO")), True, False)
                lista.Add(Item)
                Item = Nothing
            End While
            Return lista
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerPuertoDisplay")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerPuertoDisplay" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Brands follow the same pattern: IdMarca comes from IMARCA, and the brand name from
    ''' VDESCRIPCION goes into Marca, with Descripcion left unset.
    ''' </summary>
    Public Function ObtenerMarcaDisplay() As List(Of EntidadNegocio.SDS.TipoDisplay)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.SDS.TipoDisplay)
        Try
            conn.AgregarParametro("@IMARCA", DBNull.Value, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONMARCADISPLAY")
            Dim Item As EntidadNegocio.SDS.TipoDisplay
            While (rs.Read())
                Item = New EntidadNegocio.SDS.TipoDisplay
                Item.IdMarca = rs.GetInt32(rs.GetOrdinal("IMARCA"))
                Item.Marca = rs.GetString(rs.GetOrdinal("VDESCRIPCION"))
                Item.Activo = IIf(rs.GetValue(rs.GetOrdinal("BACTIVO")), True, False)
                lista.Add(Item)
                Item = Nothing
            End While
            Return lista
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerMarcaDisplay")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerMarcaDisplay" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Saves a register's display choice and its two start-up messages. _caja.TDisplay must already
    ''' be set, for example by ObtenerCajaDisplay, because IdDisplay, IdMarca and IdPuerto are read
    ''' from it directly. A Nothing TDisplay raises NullReferenceException, which the caller
    ''' receives as an ApplicationException.
    ''' </summary>
    Public Function GuardarTipoDisplay(ByVal _caja As EntidadNegocio.SDS.Caja) As Boolean
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.AgregarParametro("@ICAJA", _caja.NumeroCaja, ParameterDirection.Input)
            conn.AgregarParametro("@IDISPLAY", _caja.TDisplay.IdDisplay, ParameterDirection.Input)
            conn.AgregarParametro("@IMARCA", _caja.TDisplay.IdMarca, ParameterDirection.Input)
            conn.AgregarParametro("@IPUERTO", _caja.TDisplay.IdPuerto, ParameterDirection.Input)
            conn.AgregarParametro("@VMENSAJEINICIALDISPLAY1", _caja.MensajeInicialDisplay1, ParameterDirection.Input)
            conn.AgregarParametro("@VMENSAJEINICIALDISPLAY2", _caja.MensajeInicialDisplay2, ParameterDirection.Input)
            conn.EjecutarProcedimiento("USP_MODCAJADISPLAY")
            Return True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".GuardarTipoDisplay")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarTipoDisplay " & ex.Message)
        Finally
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns the per-payment-method movement lines of one register opening, keyed by
    ''' ICAJABITACORA. Each line carries the NAPERTURA, SISTEMA, CANTIDAD, FISICO, TESORERIA, NTASA
    ''' and TOTALCAJA values, the cash flag and an observation. All of these columns must be
    ''' non-null for the typed getters.
    ''' </summary>
    Public Function ObtenerMovimientosTipoPagos(ByVal _idApertura As Integer) As List(Of EntidadNegocio.FMS.TipoPago)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim Itm As New List(Of EntidadNegocio.FMS.TipoPago)
        Try
            conn.AgregarParametro("@ICAJABITACORA", _idApertura, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONMOVIMIENTOSAPERTURA")
            While rs.Read
                ' Item is declared inside the loop, so each row gets its own TipoPago instance
                ' without an explicit reset.
                Dim Item As New EntidadNegocio.FMS.TipoPago
                Item.NumeroApertura = rs.GetInt32(rs.GetOrdinal("ICAJABITACORA"))
                Item.NumeroAperturaDet = rs.GetInt32(rs.GetOrdinal("ICAJABITACORADET"))
                Item.IdTipoPago = rs.GetInt32(rs.GetOrdinal("IFORMAPAGO"))
                Item.Descripcion = rs.GetString(rs.GetOrdinal("VREFERENCIA"))
                Item.Apertura = rs.GetDecimal(rs.GetOrdinal("NAPERTURA"))
                Item.Sistema = rs.GetDecimal(rs.GetOrdinal("SISTEMA"))
                Item.CantidadTipoPago = rs.GetInt32(rs.GetOrdinal("CANTIDAD"))
                Item.Fisico = rs.GetDecimal(rs.GetOrdinal("FISICO"))
                Item.Tesoreria = rs.GetDecimal(rs.GetOrdinal("TESORERIA"))
                Item.Tasa = rs.GetDecimal(rs.GetOrdinal("NTASA"))
                Item.TotalCaja = rs.GetDecimal(rs.GetOrdinal("TOTALCAJA"))
                Item.BEfectivo = IIf(rs.GetValue(rs.GetOrdinal("BEFECTIVO")), 1, 0)
                Item.Observacion = rs.GetString(rs.GetOrdinal("VOBSERVACION"))
                Itm.Add(Item)
            End While
            Return Itm
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerMovimientosTipoPagos")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerMovimientosTipoPagos " & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Sends the opening's movement lines as a single XML string to USP_ACT_CAJABITACORAXML and
    ''' returns True once the call completes.
    ''' </summary>
    Public Function GuardarMovimientos(ByVal _xmlCajaBitacora As XElement) As Boolean
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.AgregarParametro("@DATOS", _xmlCajaBitacora.ToString, ParameterDirection.Input)
            conn.EjecutarProcedimiento("USP_ACT_CAJABITACORAXML")
            Return True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".GuardarMovimientos")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarMovimientos" & ex.Message)
        Finally
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Writes the register log according to _aperturacaja.EstatusCaja. "AB" inserts a new log entry
    ''' through USP_INCCAJABITACORA with the user, register, amount and XML. "BL" or "CE" updates
    ''' entry NumeroApertura through USP_MODCAJABITACORA. Any other code, or Nothing, matches
    ''' neither case, so nothing is written and True is still returned. Usuario must be set on both
    ''' paths, because Usuario.Codigo is read.
    ''' </summary>
    Public Function GuardarCierre(ByVal _aperturacaja As EntidadNegocio.SDS.Caja, ByVal _xmlCajaBitacora As XElement) As Boolean
        Dim conn As New Conexion.AccesoDatos
        Try
            Select Case _aperturacaja.EstatusCaja
                Case "AB"
                    conn.AgregarParametro("@IUSUARIO", _aperturacaja.Usuario.Codigo, ParameterDirection.Input)
                    conn.AgregarParametro("@ICAJA", _aperturacaja.NumeroCaja, ParameterDirection.Input)
                    conn.AgregarParametro("@NMONTO", _aperturacaja.MontoApertura, ParameterDirection.Input)
                    conn.AgregarParametro("@DATOS", _xmlCajaBitacora.ToString, ParameterDirection.Input)
                    conn.EjecutarProcedimiento("USP_INCCAJABITACORA")
                ' For example, with EstatusCaja "CE" the update sends @CESTATUS = "CE", @DFECHAFIN
                ' = FechaCierre and @BACTIVO = 1, together with the XML detail in @DATOS.
                Case "BL", "CE"
                    conn.AgregarParametro("@ICAJABITACORA", _aperturacaja.NumeroApertura, ParameterDirection.Input)
                    conn.AgregarParametro("@IUSUARIO", _aperturacaja.Usuario.Codigo, ParameterDirection.Input)
                    conn.AgregarParametro("@ICAJA", _aperturacaja.NumeroCaja, ParameterDirection.Input)
                    conn.AgregarParametro("@DFECHAFIN", _aperturacaja.FechaCierre, ParameterDirection.Input)
                    conn.AgregarParametro("@CESTATUS", _aperturacaja.EstatusCaja, ParameterDirection.Input)
                    conn.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input)
                    conn.AgregarParametro("@DATOS", _xmlCajaBitacora.ToString, ParameterDirection.Input)
                    conn.EjecutarProcedimiento("USP_MODCAJABITACORA")
            End Select
            Return True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & "GuardarCierre")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarCierre" & ex.Message)
        Finally
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns VALOR from USP_ESTATUSORDENDESPACHOCAB for the opening, converted to Boolean, or
    ''' False when no row comes back. A NULL in VALOR fails the conversion and reaches the caller as
    ''' an ApplicationException.
    ''' </summary>
    Public Function EstatusOrdenesDespachoCab(ByVal _NroApertura As Integer) As Boolean
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Try
            Dim dato As Boolean = False
            conn.AgregarParametro("@ICAJABITACORA", _NroApertura, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_ESTATUSORDENDESPACHOCAB")
            If rs.Read Then
                ' The Object from GetValue is converted implicitly on assignment: any non-zero
                ' number or a bit 1 gives True, and 0 gives False.
                dato = rs.GetValue(rs.GetOrdinal("VALOR"))
            End If

            Return dato
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & "EstatusOrdenesDespachoCab")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: EstatusOrdenesDespachoCab" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Follows the same pattern as EstatusOrdenesDespachoCab, but calls USP_ESTATUSVENTASPAUSADAS:
    ''' it returns the first row's VALOR as Boolean, or False when there is no row.
    ''' </summary>
    Public Function EstatusVentasPausadas(ByVal _NroApertura As Integer) As Boolean
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Try
            Dim dato As Boolean = False
            conn.AgregarParametro("@ICAJABITACORA", _NroApertura, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_ESTATUSVENTASPAUSADAS")
            If rs.Read Then
                dato = rs.GetValue(rs.GetOrdinal("VALOR"))
            End If

            Return dato
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & "EstatusVentasPausadas")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: EstatusVentasPausadas" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Runs USP_ACT_ESTATUSVENTASPAUSADAS for the opening. The reader it gets back is never read,
    ''' only closed in Finally, and True is returned once the call completes.
    ''' </summary>
    Public Function CancelarVentasPausadas(ByVal _NroApertura As Integer) As Boolean
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.AgregarParametro("@ICAJABITACORA", _NroApertura, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_ACT_ESTATUSVENTASPAUSADAS")
            Return True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & "CancelarVentasPausadas")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: CancelarVentasPausadas" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    Public Function GuardarApertura(ByVal _aperturacaja As EntidadNegocio.SDS.Caja, ByVal _xmlCajaBitacora As XElement) As Boolean
        Dim conn As New Conexion.AccesoDatos
        Try
            Select Case _aperturacaja.EstatusCaja
                Case "AB"
                    conn.AgregarParametro("@IUSUARIO", _aperturacaja.Usuario.Codigo, ParameterDirection.Input)
                    conn.AgregarParametro("@ICAJA", _aperturacaja.NumeroCaja, ParameterDirection.Input)
                    conn.AgregarParametro("@NMONTO", _aperturacaja.MontoApertura, ParameterDirection.Input)
                    conn.AgregarParametro("@DATOS", _xmlCajaBitacora.ToString, ParameterDirection.Input)
                    conn.EjecutarProcedimiento("USP_INCCAJABITACORA")
                Case "BL", "CE"
                    conn.AgregarParametro("@ICAJABITACORA", _aperturacaja.NumeroApertura, ParameterDirection.Input)
                    conn.AgregarParametro("@IUSUARIO", _aperturacaja.Usuario.Codigo, ParameterDirection.Input)
                    conn.AgregarParametro("@ICAJA", _aperturacaja.NumeroCaja, ParameterDirection.Input)
                    conn.AgregarParametro("@DFECHAFIN", _aperturacaja.FechaCierre, ParameterDirection.Input)
                    conn.AgregarParametro("@CESTATUS", _aperturacaja.Estatus, ParameterDirection.Input)
                    conn.AgregarParametro("@BACTIVO", 1, ParameterDirection.Input)
                    conn.EjecutarProcedimiento("USP_MODCAJABITACORA")
            End Select
            Return True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".GuardarApertura")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarApertura" & ex.Message)
        Finally
            conn.Dispose()
        End Try
    End Function

    Public Function ObtenerUltimaApertura(ByVal NumeroCaja As Integer) As EntidadNegocio.SDS.Caja
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.AgregarParametro("@ITIPOVAL", 1, ParameterDirection.Input)
            conn.AgregarParametro("@ICAJA", NumeroCaja, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_VALCAJABITACORA")
            Dim item As EntidadNegocio.SDS.Caja = Nothing
            If rs.Read Then
                item = New EntidadNegocio.SDS.Caja
                item.NumeroApertura = rs.GetInt32(rs.GetOrdinal("ICAJABITACORA"))
                item.Usuario = New EntidadNegocio.RALBETO.Usuario
                item.Usuario.Codigo = rs.GetInt32(rs.GetOrdinal("IUSUARIO"))
                item.Usuario.Login = rs.GetString(rs.GetOrdinal("VUSUARIO"))
                item.NumeroCaja = rs.GetInt32(rs.GetOrdinal("ICAJA"))
                item.FechaApertura = rs.GetDateTime(rs.GetOrdinal("DFECHAINI"))
                ' DFECHAFIN is read with GetDateTime, so the column must be non-null. A NULL there
                ' raises an exception that reaches the caller as an ApplicationException.
                item.FechaCierre = rs.GetDateTime(rs.GetOrdinal("DFECHAFIN"))
                item.EstatusCaja = rs.GetString(rs.GetOrdinal("CESTATUS"))
            End If
            Return item
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerUltimaApertura")
            objError.RegistrarExcepcion(ex)
            ' This message leaves out ex.Message, so the caller sees only the method name; the
            ' underlying exception is passed only to RegistrarExcepcion.
            Throw New ApplicationException("ERROR EN: ObtenerUltimaApertura")
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    Public Function ObtenerFormaPagoApertura(ByVal intCodigo As Integer) As List(Of EntidadNegocio.FMS.TipoPago)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.FMS.TipoPago)
        Try
            conn.AgregarParametro("@ICAJA", intCodigo, ParameterDirection.Input)
            conn.AgregarParametro("@IFORMAPAGO", DBNull.Value, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONAPERTURACAJAFORMAPAGO")
            Dim Item As EntidadNegocio.FMS.TipoPago
            While (rs.Read())
                Item = New EntidadNegocio.FMS.TipoPago
                Item.IdTipoPago = rs.GetInt32(rs.GetOrdinal("IFORMAPAGO"))
                Item.Descripcion = rs.GetString(rs.GetOrdinal("VDESCRIPCION"))
                Item.Tasa = rs.GetDecimal(rs.GetOrdinal("NTASA"))
                lista.Add(Item)
                Item = Nothing
            End While
            Return lista
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerFormaPagoApertura")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerFormaPagoApertura" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Updates register NumeroCaja through USP_ACTMONTOAPERTURACAJA with MontoApertura and the XML
    ''' detail. Unlike GuardarApertura, it does not branch on EstatusCaja, so the call runs whatever
    ''' the status is. Errors are logged and reported under the GuardarApertura label.
    ''' </summary>
    Public Function GuardarFlujoCaja(ByVal _aperturacaja As EntidadNegocio.SDS.Caja, ByVal _xmlCajaBitacora As XElement) As Boolean
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.AgregarParametro("@ICAJA", _aperturacaja.NumeroCaja, ParameterDirection.Input)
            conn.AgregarParametro("@NMONTO", _aperturacaja.MontoApertura, ParameterDirection.Input)
            conn.AgregarParametro("@DATOS", _xmlCajaBitacora.ToString, ParameterDirection.Input)
            conn.EjecutarProcedimiento("USP_ACTMONTOAPERTURACAJA")
            Return True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".GuardarApertura")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarApertura" & ex.Message)
        Finally
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns the VIPCAJA column for the register. When no row comes back, callers get
    ''' String.Empty rather than Nothing.
    ''' </summary>
    Public Function ObtenerIPServidorColaImpresion(ByVal NumeroCaja As Integer) As String
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.AgregarParametro("@ICAJA", NumeroCaja, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONIPSERVIDORCOLAIMPRESION")
            Dim Direccion As String = String.Empty
            If rs.Read Then
                Direccion = rs.GetString(rs.GetOrdinal("VIPCAJA"))
            End If

            Return Direccion
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerIPServidorColaImpresion")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerIPServidorColaImpresion")
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    Public Function ObtenerTotalCaja(ByVal NumeroCaja As Integer, ByVal _fecha As Date) As Decimal
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim Dato As Decimal = 0
        Try
            conn.AgregarParametro("@DFECHAINI", _fecha, ParameterDirection.Input)
            conn.AgregarParametro("@ICAJA", NumeroCaja, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONTOTALFACTURADOCAJA")
            If rs.Read Then
                Dato = rs.GetDecimal(rs.GetOrdinal("NMONTOTOTAL"))
            End If

            Return Dato
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerTotalCaja")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerTotalCaja")
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Takes no parameters and returns the procedure's VALOR converted to Boolean, or False when no
    ''' row comes back.
    ''' </summary>
    Public Function ExistenCajasAbiertas() As Boolean
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Try
            Dim dato As Boolean = False
            rs = conn.EjecutarProcedimiento("USP_EXISTECAJASABIERTAS")
            If rs.Read Then
                dato = rs.GetValue(rs.GetOrdinal("VALOR"))
            End If

            Return dato
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ExistenCajasAbiertas")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ExistenCajasAbiertas")
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    Public Function ObtenerCierrePorCajaYFecha(ByVal _numerocaja As Integer, ByVal _fecha As Date) As EntidadNegocio.SDS.Caja
        Dim conn As New Conexion.AccesoDatos
        Dim item As EntidadNegocio.SDS.Caja = Nothing
        Dim rs As SqlClient.SqlDataReader = Nothing
        Try
            conn.AgregarParametro("@ITIPOVAL", 2, ParameterDirection.Input)
            conn.AgregarParametro("@ICAJA", _numerocaja, ParameterDirection.Input)
            conn.AgregarParametro("@DFECHACIERRE", _fecha, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_VALCAJACIERREZ")
            If rs.Read Then
                item = New EntidadNegocio.SDS.Caja
                item.NumeroCaja = rs.GetInt32(rs.GetOrdinal("ICAJA"))
                item.FechaCierre = rs.GetDateTime(rs.GetOrdinal("DFECHACIERRE"))
                item.Usuario = New EntidadNegocio.RALBETO.Usuario
                item.Usuario.Codigo = rs.GetInt32(rs.GetOrdinal("IUSUARIO"))
                item.NumeroReporteZ = rs.GetInt32(rs.GetOrdinal("INUMEROZ"))
                item.Serie = rs.GetString(rs.GetOrdinal("VSERIEFISCAL"))
            End If

            Return item
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerCierrePorCajaYFecha")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerCierrePorCajaYFecha")
        Finally
            rs.Close()
            rs.Dispose()
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns the ICAJA of the first row USP_CONOBTENERUSUARIOPORCAJA gives for the user code, or
    ''' 0 when there is none. The value from GetValue is converted to Integer implicitly.
    ''' </summary>
    Public Function ObtenerUsuarioPorCaja(ByVal _codigoUsuario As Integer) As Integer
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim dato As Integer = 0
        Try
            conn.AgregarParametro("@IUSUARIO", _codigoUsuario, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONOBTENERUSUARIOPORCAJA")
            If rs.Read Then
                dato = rs.GetValue(rs.GetOrdinal("ICAJA"))
            End If

            Return dato
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerUsuarioPorCaja")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN:ObtenerUsuarioPorCaja ")
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns BPULLIMPRESION for the station name, or False when no row matches. GetBoolean
    ''' requires a non-null bit column, which is stricter than the IIf conversion used elsewhere in
    ''' this class.
    ''' </summary>
    Public Function ObtenerPullImpresion(ByVal estacion As String) As Boolean
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.AgregarParametro("@VESTACION", estacion, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONPULLIMPRESION")
            Dim Dato As Boolean = False
            If rs.Read Then
                Dato = rs.GetBoolean(rs.GetOrdinal("BPULLIMPRESION"))
            End If

            Return Dato
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerPullImpresion")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerPullImpresion")
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Lists every entry from USP_CONTIPOPAGO with its printer payment code, its configuration type
    ''' and eight flags. Each flag column is read with GetBoolean, so each must be a non-null bit.
    ''' The item variable is reassigned on every pass, so each list entry is its own instance.
    ''' </summary>
    Public Function ObtenerTipoPagoImpresora() As List(Of EntidadNegocio.General.TipoPagoImpresora)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.General.TipoPagoImpresora)
        Try
            rs = conn.EjecutarProcedimiento("USP_CONTIPOPAGO")
            Dim item As EntidadNegocio.General.TipoPagoImpresora = Nothing
            While (rs.Read())
                item = New EntidadNegocio.General.TipoPagoImpresora
                item.TipoPago = rs.GetInt32(rs.GetOrdinal("ITIPOPAGO"))
                item.Descripcion = rs.GetString(rs.GetOrdinal("VDESCRIPCION"))
                item.TipoPagoImpresora = rs.GetInt32(rs.GetOrdinal("ITIPOPAGOIMPRESORA"))
                item.Banco = rs.GetBoolean(rs.GetOrdinal("BBANCO"))
                item.Cantidad = rs.GetBoolean(rs.GetOrdinal("BCANTIDAD"))
                item.Factor = rs.GetBoolean(rs.GetOrdinal("BFACTOR"))
                item.Efectivo = rs.GetBoolean(rs.GetOrdinal("BEFECTIVO"))
                item.Puntoventa = rs.GetBoolean(rs.GetOrdinal("BPUNTOVENTA"))
                item.Referencia = rs.GetBoolean(rs.GetOrdinal("BREFERENCIA"))
                item.Editable = rs.GetBoolean(rs.GetOrdinal("BEDITABLE"))
                item.TipopagoConfiguracion = rs.GetInt32(rs.GetOrdinal("ITIPOPAGOCONF"))
                lista.Add(item)
            End While
            Return lista
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerTipoPagoImpresora")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerTipoPagoImpresora" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    Public Function GuardarTipoPagoImpresora(ByVal XmlTipoPagoImpresora As XElement) As Boolean
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.AgregarParametro("@TIPOPAGOIMPRESORA", XmlTipoPagoImpresora.ToString, ParameterDirection.Input)
            conn.EjecutarProcedimiento("USP_ACT_TIPOPAGOXML")
            Return True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".GuardarTipoPagoImpresora")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarTipoPagoImpresora: " & ex.Message)
        Finally
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns VALOR from USP_CIERREDIARIOVALIDO for the register and _itipo, converted to Boolean,
    ''' or False when no row comes back.
    ''' </summary>
    Public Function ObtenerCierreDiarioValido(ByVal _icaja As Integer, _itipo As Integer) As Boolean
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Try
            Dim dato As Boolean = False
            conn.AgregarParametro("@ICAJA", _icaja, ParameterDirection.Input)
            conn.AgregarParametro("@ITIPO", _itipo, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CIERREDIARIOVALIDO")
            If rs.Read Then
                dato = rs.GetValue(rs.GetOrdinal("VALOR"))
            End If

            Return dato
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerCierreDiarioValido")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerCierreDiarioValido")
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Reads USP_CONCAJAIMPRESION: each row's ICAJA goes into NroCajaImpresora and VCAJAMODELO into
    ''' ModeloImpresora, and NumeroCaja is not set.
    ''' </summary>
    Public Function ObtenerNrosCaja() As List(Of EntidadNegocio.SDS.Caja)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.SDS.Caja)
        Try
            rs = conn.EjecutarProcedimiento("USP_CONCAJAIMPRESION")
            While (rs.Read())
                Dim Item As New EntidadNegocio.SDS.Caja
                Item.NroCajaImpresora = rs.GetInt32(rs.GetOrdinal("ICAJA"))
                Item.ModeloImpresora = rs.GetString(rs.GetOrdinal("VCAJAMODELO"))
                lista.Add(Item)
            End While
            Return lista
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerNrosCaja")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerNrosCaja" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    Public Function NroCaja(ByVal _idTipo As Integer) As EntidadNegocio.SDS.Caja
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.AgregarParametro("@ICAJA", _idTipo, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONCAJA")
            Dim item As New EntidadNegocio.SDS.Caja
            If rs.Read() Then
                item.NroCajaImpresora = rs.GetInt32(rs.GetOrdinal("ICAJA"))
            End If
            Return item
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerNrosCajaImpresora")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerNrosCajaImpresora" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Lists configuration types, with Id taken from ITIPO and Descripcion from VDESCRIPCION.
    ''' </summary>
    Public Function ObtenerConfiguracionTipoPago() As List(Of EntidadNegocio.SDS.ConfigurarTipoPago)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.SDS.ConfigurarTipoPago)
        Try
            rs = conn.EjecutarProcedimiento("USP_CONCONFIGURACIONTIPOPAGO")
            While (rs.Read())
                Dim item As New EntidadNegocio.SDS.ConfigurarTipoPago
                item.Id = rs.GetInt32(rs.GetOrdinal("ITIPO"))
                item.Descripcion = rs.GetString(rs.GetOrdinal("VDESCRIPCION"))
                lista.Add(item)
            End While
            Return lista
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerConfiguracionTipoPago")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerConfiguracionTipoPago" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    Public Function ObtenerTipoPagoImpresora2(ByVal _iImpresoraFiscal As Integer, ByVal _IGTF As Boolean) As List(Of EntidadNegocio.General.TipoPagoImpresora)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.General.TipoPagoImpresora)
        Try
            conn.AgregarParametro("@IIMPRESORAFISCAL", _iImpresoraFiscal, ParameterDirection.Input)
            conn.AgregarParametro("@BIGTF", _IGTF, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONTIPOPAGOIMPRESORA")
            Dim item As EntidadNegocio.General.TipoPagoImpresora = Nothing
            While (rs.Read())
                item = New EntidadNegocio.General.TipoPagoImpresora
                item.TipoPago = rs.GetInt32(rs.GetOrdinal("ITIPOPAGO"))
                item.Descripcion = rs.GetString(rs.GetOrdinal("VDESCRIPCION"))
                item.TipoPagoImpresora = rs.GetInt32(rs.GetOrdinal("ITIPOPAGOIMPRESORA"))
                item.IImpresoraFiscal = rs.GetInt32(rs.GetOrdinal("IIMPRESORAFISCAL"))
                lista.Add(item)
            End While
            Return lista
        Catch ex As Exception
            ' Logged under the same label as ObtenerTipoPagoImpresora, so log entries from the two
            ' methods share a name.
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerTipoPagoImpresora")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerTipoPagoImpresora" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Saves the printer payment mappings as one XML string through USP_ACT_TIPOPAGOIMPRESORAXML
    ''' and returns True once the call completes.
    ''' </summary>
    Public Function GuardarTipoPagoImpresora2(ByVal XmlTipoPagoImpresora As XElement) As Boolean
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.AgregarParametro("@DATOS", XmlTipoPagoImpresora.ToString, ParameterDirection.Input)
            conn.EjecutarProcedimiento("USP_ACT_TIPOPAGOIMPRESORAXML")
            Return True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".GuardarTipoPagoImpresora2")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarTipoPagoImpresora2: " & ex.Message)
        Finally
            conn.Dispose()
        End Try
    End Function
    ''' <summary>
    ''' Returns the register's system payment methods with their rate and with the point-of-sale,
    ''' quantity and Seleccionado flags. The flags are stored as 1 or 0, and Seleccionado comes from
    ''' BACTIVO.
    ''' </summary>
    Public Function ObtenerFormaPagoSistema(ByVal _nroCaja As Integer) As List(Of EntidadNegocio.FMS.TipoPago)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.FMS.TipoPago)
        Try
            conn.AgregarParametro("@ICAJA", _nroCaja, ParameterDirection.Input)
            rs = conn.EjecutarProcedimiento("USP_CONCAJAFORMAPAGOSISTEMA")
            Dim Item As EntidadNegocio.FMS.TipoPago
            While (rs.Read())
                Item = New EntidadNegocio.FMS.TipoPago
                Item.IdTipoPago = rs.GetInt32(rs.GetOrdinal("IFORMAPAGO"))
                Item.Descripcion = rs.GetString(rs.GetOrdinal("VFORMAPAGOSISTEMA"))
                Item.Tasa = rs.GetDecimal(rs.GetOrdinal("NTASA"))
                Item.PtoVenta = IIf(rs.GetValue(rs.GetOrdinal("BPUNTOVENTA")), 1, 0)
                ' As in ObtenerFormaPago, the default point-of-sale flag is 1 only when both
                ' BPUNTOVENTA and BPTOVTAPREDETERMINADO are set. For example, 1 and 1 gives 1,
                ' while 0 and 1 gives 0.
                Item.PtoVtaPredeterminado = IIf(CBool(rs.GetValue(rs.GetOrdinal("BPUNTOVENTA"))) And CBool(rs.GetValue(rs.GetOrdinal("BPTOVTAPREDETERMINADO"))), 1, 0)
                Item.Cantidad = IIf(rs.GetValue(rs.GetOrdinal("BCANTIDAD")), 1, 0)
                Item.Seleccionado = IIf(rs.GetValue(rs.GetOrdinal("BACTIVO")), 1, 0)
                lista.Add(Item)
                Item = Nothing
            End While
            Return lista
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerFormaPagoSistema")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerFormaPagoSistema" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Returns a grid of payment methods against registers. For each payment method, the fixed bit
    ''' columns CAJA1 to CAJA10 and DET1 to DET10 are read into Caja1..Caja10 and Det1..Det10. The
    ''' layout holds exactly ten register slots; more would need new columns from the procedure and
    ''' new properties on TipoPago.
    ''' </summary>
    Public Function ObtenerFormaPagoCajas() As List(Of EntidadNegocio.FMS.TipoPago)
        Dim rs As IDataReader = Nothing
        Dim conn As New Conexion.AccesoDatos
        Dim lista As New List(Of EntidadNegocio.FMS.TipoPago)
        Try
            rs = conn.EjecutarProcedimiento("USP_CONTIPOPAGOCAJAS")
            Dim Item As EntidadNegocio.FMS.TipoPago
            While (rs.Read())
                Item = New EntidadNegocio.FMS.TipoPago
                Item.IdTipoPago = rs.GetInt32(rs.GetOrdinal("IFORMAPAGO"))
                Item.Descripcion = rs.GetString(rs.GetOrdinal("VREFERENCIA"))

                ' Each of these columns must exist and be a non-null bit, because GetOrdinal
                ' throws on a missing name and GetBoolean throws on NULL.
                Item.Caja1 = rs.GetBoolean(rs.GetOrdinal("CAJA1"))
                Item.Caja2 = rs.GetBoolean(rs.GetOrdinal("CAJA2"))
                Item.Caja3 = rs.GetBoolean(rs.GetOrdinal("CAJA3"))
                Item.Caja4 = rs.GetBoolean(rs.GetOrdinal("CAJA4"))
                Item.Caja5 = rs.GetBoolean(rs.GetOrdinal("CAJA5"))
                Item.Caja6 = rs.GetBoolean(rs.GetOrdinal("CAJA6"))
                Item.Caja7 = rs.GetBoolean(rs.GetOrdinal("CAJA7"))
                Item.Caja8 = rs.GetBoolean(rs.GetOrdinal("CAJA8"))
                Item.Caja9 = rs.GetBoolean(rs.GetOrdinal("CAJA9"))
                Item.Caja10 = rs.GetBoolean(rs.GetOrdinal("CAJA10"))

                Item.Det1 = rs.GetBoolean(rs.GetOrdinal("DET1"))
                Item.Det2 = rs.GetBoolean(rs.GetOrdinal("DET2"))
                Item.Det3 = rs.GetBoolean(rs.GetOrdinal("DET3"))
                Item.Det4 = rs.GetBoolean(rs.GetOrdinal("DET4"))
                Item.Det5 = rs.GetBoolean(rs.GetOrdinal("DET5"))
                Item.Det6 = rs.GetBoolean(rs.GetOrdinal("DET6"))
                Item.Det7 = rs.GetBoolean(rs.GetOrdinal("DET7"))
                Item.Det8 = rs.GetBoolean(rs.GetOrdinal("DET8"))
                Item.Det9 = rs.GetBoolean(rs.GetOrdinal("DET9"))
                Item.Det10 = rs.GetBoolean(rs.GetOrdinal("DET10"))

                lista.Add(Item)
                Item = Nothing
            End While
            Return lista
        Catch ex As Exception
            ' Errors here are logged and reported under the ObtenerFormaPagoSistema label, so they
            ' share a log name with that method.
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".ObtenerFormaPagoSistema")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: ObtenerFormaPagoSistema" & ex.Message)
        Finally
            If rs IsNot Nothing Then
                rs.Close()
                rs.Dispose()
            End If
            conn.Dispose()
        End Try
    End Function

    ''' <summary>
    ''' Saves the payment-method-by-register grid as one XML string through
    ''' USP_ACT_TIPOPAGOCAJASXML. Failures are logged and reported under the GuardarCaja label.
    ''' </summary>
    Public Function GuardarFormaPagoCajas(ByVal XmlFormaPagoCajas As XElement) As Boolean
        Dim conn As New Conexion.AccesoDatos
        Try
            conn.AgregarParametro("@DATOS", XmlFormaPagoCajas.ToString, ParameterDirection.Input)
            conn.EjecutarProcedimiento("USP_ACT_TIPOPAGOCAJASXML")
            Return True
        Catch ex As Exception
            Dim objError As New Utilidad.Excepcion.Excepcion(Me.ToString & ".GuardarCaja")
            objError.RegistrarExcepcion(ex)
            Throw New ApplicationException("ERROR EN: GuardarCaja: " & ex.Message)
        Finally
            conn.Dispose()
        End Try
    End Function
#End Region

End Class
