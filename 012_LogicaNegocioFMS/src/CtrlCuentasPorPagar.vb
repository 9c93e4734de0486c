' Accounts-payable operations reach the data-access object `AdCuentasPorPagar` through this class,
' which turns lists of payables, payment forms and credit notes into XML elements for it. Read
' operations pass their filters straight to the data layer. Save operations follow one path: a
' builder method turns the caller's lists into an `XElement`, and that element goes to the
' matching data-layer save call. Builders given an empty list return a placeholder root with one
' `DETALLE` of empty fields instead of an empty document. Builders for payments and selected notes
' include only entries whose `Seleccionado` flag is set, so callers must set those flags before
' calling.
Imports EntidadNegocio.FMS
Imports EntidadNegocio.MMS
Imports System.Xml.Linq
Imports System.Linq
Imports System.Windows.Forms
Imports Dato.FMS
Imports EntidadNegocio.General


Public Class CtrlCuentasPorPagar
    ''' <summary>
    ''' Shared data-access instance created once per controller. Only the supplier, payables,
    ''' note-saving and client calls use it; the other methods create their own `AdCuentasPorPagar`
    ''' for each call.
    ''' </summary>
    Dim _adCuentasPorPagar As AdCuentasPorPagar

    Public Sub New()
        _adCuentasPorPagar = New AdCuentasPorPagar
    End Sub

    ''' <summary>
    ''' Returns the data layer's payables filtered by module, currency, supplier and status. The
    ''' filter values reach the data layer unchanged.
    ''' </summary>
    Public Function ObtenerCuentasPorPagar(ByVal _nombreModulo As String, ByVal _tipoMoneda As String, ByVal _idProveedor As Integer, ByVal _estatus As String) As List(Of CuentasPorPagar)
        Try
            Return _adCuentasPorPagar.ObtenerCuentasPorPagar(_nombreModulo, _tipoMoneda, _idProveedor, _estatus)
        Catch ex As Exception
            ' Any failure becomes this fixed message, so callers see only the text and not the
            ' inner exception.
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    ''' <summary>
    ''' Unlike most methods here, this one rethrows the data layer's exception, so callers receive
    ''' its own message.
    ''' </summary>
    Public Function ObtenerProveedores() As List(Of Proveedor)
        Try
            Return _adCuentasPorPagar.ObtenerProveedores
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Turns the caller's payables into XML and asks the data layer for the resulting payment list.
    ''' Only entries marked `Seleccionado` reach the query.
    ''' </summary>
    Public Function ObtenerListaPago(ByVal _listaPago As List(Of CuentasPorPagar)) As List(Of CuentasPorPagar)
        Try
            Dim _adCuentasxPagar As New AdCuentasPorPagar
            Dim _XmlListaPago As XElement

            _XmlListaPago = ObtenerXml_ListaPago(_listaPago)

            Return _adCuentasxPagar.ObtenerListaPago(_XmlListaPago)
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    ''' <summary>
    ''' Builds a `MAESTRO` root with one `DETALLE` per selected payable, carrying RIF, supplier
    ''' description, document type and number, balance and rate. For example, three payables with
    ''' two selected give two `DETALLE` children.
    ''' </summary>
    Public Function ObtenerXml_ListaPago(_listaPago As List(Of CuentasPorPagar)) As XElement
        Try

            ' A list that is not empty but has nothing selected skips the placeholder and yields a
            ' `MAESTRO` with no children. A `Nothing` list fails on `Count`, and
            ' `ObtenerListaPago` then reports it with its generic message.
            If _listaPago.Count > 0 Then
                Return (<MAESTRO>
                            <%= From _cp As CuentasPorPagar In _listaPago
                                Where _cp.Seleccionado = True
                                Select <DETALLE>
                                           <RIF><%= _cp.Rif %></RIF>
                                           <PROVEEDOR><%= _cp.Descripcion %></PROVEEDOR>
                                           <TIPODOCUMENTO><%= _cp.TipoDocumento %></TIPODOCUMENTO>
                                           <NRODOCUMENTO><%= _cp.NroDocumento %></NRODOCUMENTO>
                                           <SALDO><%= _cp.Saldo %></SALDO>
                                           <TASA><%= _cp.Tasa %></TASA>

                                       </DETALLE>
                            %>
                        </MAESTRO>)
            End If


            ' Placeholder for an empty list: one `DETALLE` whose six fields are all empty strings,
            ' matching the element names of the filled case.
            Dim _xml As New XElement("MAESTRO",
                                         New XElement("DETALLE",
                                                      New XElement("RIF", ""),
                                                      New XElement("PROVEEDOR", ""),
                                                      New XElement("TIPODOCUMENTO", ""),
                                                      New XElement("NRODOCUMENTO", ""),
                                                      New XElement("SALDO", ""),
                                                      New XElement("TASA", "")
                                         ))
            Return _xml

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the payment methods available for paying suppliers, using a fresh data-access
    ''' instance.
    ''' </summary>
    Public Function ObtenerFormaPagoProveedor() As List(Of FormaPagoProveedor)
        Try
            Dim _adCuentasxPagar As New AdCuentasPorPagar

            Return _adCuentasxPagar.ObtenerFormaPagoProveedor

        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    ''' <summary>
    ''' Returns credit notes from the data layer. Their `Seleccionado` flags later decide which ones
    ''' `ObtenerXml_ListaNotas` sends with a payment.
    ''' </summary>
    Public Function ObtenerNotasCredito() As List(Of Nota)
        Try
            Dim _adCuentasxPagar As New AdCuentasPorPagar

            Return _adCuentasxPagar.ObtenerNotasCredito

        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    ''' <summary>
    ''' Builds two XML documents, one for the payables with their payment forms and one for the
    ''' selected credit notes, then passes both to a single data-layer save call. Its Boolean result
    ''' is returned unchanged.
    ''' </summary>
    Public Function GuardarPagoProveedor(ByVal _listaPagoProv As List(Of CuentasPorPagar), ByVal _listaNotaC As List(Of Nota)) As Boolean
        Try
            Dim _adCuentasxPagar As New AdCuentasPorPagar()
            Dim _xmlListaCuentasxPagar As XElement
            Dim _xmlListaNC As XElement


            _xmlListaCuentasxPagar = GuardarXml_PagoProveedor(_listaPagoProv)
            _xmlListaNC = ObtenerXml_ListaNotas(_listaNotaC)

            Return _adCuentasxPagar.GuardarPagoProveedor(_xmlListaCuentasxPagar, _xmlListaNC)

        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    ''' <summary>
    ''' Produces a `CUENTASPORPAGAR` root with one `DOCUMENTOS` element per payable, whether or not
    ''' it is selected. Each element carries the payable's own payment forms as child `FORMASPAGOS`
    ''' elements.
    ''' </summary>
    Public Function GuardarXml_PagoProveedor(_listaPagoProv As List(Of CuentasPorPagar)) As XElement
        Try
            Dim _xml_Formas As New XElement("FORMASPAGOS")
            Dim _xml As New XElement("CUENTASPORPAGAR")
            Dim _xmlBanco As New XElement("BANCOS")
            Dim _XmlDocumentos As New XElement("DOCUMENTOS")
            Dim _xmlFmProv As New XElement("PAGO")

            If _listaPagoProv.Count > 0 Then

                For Each _cp As CuentasPorPagar In _listaPagoProv

                    ' A new element per payable keeps each document's payment forms nested under
                    ' that document and no other.
                    _XmlDocumentos = New XElement("DOCUMENTOS")
                    _XmlDocumentos.SetAttributeValue("VDOCUMENTO", _cp.NroDocumento)
                    _XmlDocumentos.SetAttributeValue("VTIPODOCUMENTO", _cp.TipoDocumento)
                    _XmlDocumentos.SetAttributeValue("VREFERENCIAP", _cp.Rif)

                    For Each _fp As FormaPagoProveedor In _cp.FormaPagoProveedor
                        ' Forms with zero or negative amounts are dropped. For example, forms of
                        ' 100, 0 and 50 on one invoice give two `FORMASPAGOS` children.
                        If _fp.Monto > 0 Then
                            _xml_Formas = New XElement("FORMASPAGOS")
                            _xml_Formas.SetAttributeValue("VDOCUMENTO", _cp.NroDocumento)
                            _xml_Formas.SetAttributeValue("NMONTOPAGADO", _fp.Monto)
                            _xml_Formas.SetAttributeValue("IFORMAPAGO", _fp.Formapago)
                            _xml_Formas.SetAttributeValue("NTASA", _fp.Tasa)
                            _xml_Formas.SetAttributeValue("IBANCO", _fp.IdBanco)
                            _XmlDocumentos.Add(_xml_Formas)

                        End If

                    Next

                    ' A payable is added even when all its forms were filtered out, leaving a
                    ' `DOCUMENTOS` element with attributes only.
                    _xml.Add(_XmlDocumentos)

                Next

                Return _xml

            End If

            ' The empty-list result uses a `MAESTRO`/`DETALLE` shape with element names, not the
            ' attribute-based `CUENTASPORPAGAR` shape of the filled case. The data layer therefore
            ' receives a different structure in each case.
            Return (<MAESTRO>
                        <DETALLE>
                            <VDOCUMENTO></VDOCUMENTO>
                            <VTIPODOCUMENTO></VTIPODOCUMENTO>
                            <VREFERENCIAP></VREFERENCIAP>
                            <NMONTOPAGADO></NMONTOPAGADO>
                            <IFORMAPAGO></IFORMAPAGO>
                            <NTASA></NTASA>
                        </DETALLE>
                    </MAESTRO>)


        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Saves a payment whose forms are given separately from the invoices. The whole XML document
    ''' goes to the data layer in one call.
    ''' </summary>
    Public Function GuardarPagoProveedor2(ByVal _listaCuentasxPagar As List(Of CuentasPorPagar), ByVal _listaPago As List(Of FormaPagoProveedor)) As Boolean
        Try
            Dim _adCuentasxPagar As New AdCuentasPorPagar()
            Dim _xmlFactura As XElement

            _xmlFactura = GuardarXml_PagoProveedor2(_listaCuentasxPagar, _listaPago)

            Return _adCuentasxPagar.GuardarPagoProveedor2(_xmlFactura)
        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    ''' <summary>
    ''' Unlike `GuardarXml_PagoProveedor`, the payment forms here are not per invoice: every form in
    ''' `_listaPago` is repeated under every payable. Each `DOCUMENTOS` element carries the
    ''' payable's balance as `NMONTO`.
    ''' </summary>
    Public Function GuardarXml_PagoProveedor2(_listaPagoProv As List(Of CuentasPorPagar), ByVal _listaPago As List(Of FormaPagoProveedor)) As XElement
        Try
            Dim _xml_Formas As New XElement("FORMASPAGOS")
            Dim _xml As New XElement("CUENTASPORPAGAR")
            Dim _xmlBanco As New XElement("BANCOS")
            Dim _XmlDocumentos As New XElement("DOCUMENTOS")
            Dim _xmlFmProv As New XElement("PAGO")

            ' `And` evaluates both counts. If either list is empty, the placeholder is returned
            ' even when the other list has entries.
            If _listaPagoProv.Count > 0 And _listaPago.Count > 0 Then

                For Each _cp As CuentasPorPagar In _listaPagoProv

                    _XmlDocumentos = New XElement("DOCUMENTOS")
                    _XmlDocumentos.SetAttributeValue("VDOCUMENTO", _cp.NroDocumento)
                    _XmlDocumentos.SetAttributeValue("VTIPODOCUMENTO", _cp.TipoDocumento)
                    _XmlDocumentos.SetAttributeValue("NMONTO", _cp.Saldo)


                    ' No amount filter applies here. Two invoices and three forms give two
                    ' `DOCUMENTOS` elements with three `FORMASPAGOS` each, six in all, each
                    ' stamped with its invoice number.
                    For Each _fp As FormaPagoProveedor In _listaPago

                        _xml_Formas = New XElement("FORMASPAGOS")
                        _xml_Formas.SetAttributeValue("VDOCUMENTO", _cp.NroDocumento)
                        _xml_Formas.SetAttributeValue("IFORMAPAGO", _fp.Formapago)
                        _xml_Formas.SetAttributeValue("VREFERENCIAP", _fp.Referencia)
                        _xml_Formas.SetAttributeValue("NTASA", _fp.Tasa)
                        _xml_Formas.SetAttributeValue("IBANCO", _fp.IdBanco)
                        _xml_Formas.SetAttributeValue("IBANCO", _fp.Banco)
                        _xml_Formas.SetAttributeValue("NPAGADO", _fp.Monto)
                        _xml_Formas.SetAttributeValue("INOTAC", _fp.IdNC)
                        _XmlDocumentos.Add(_xml_Formas)

                    Next

                    _xml.Add(_XmlDocumentos)

                Next

                Return _xml

            End If

            Return (<MAESTRO>
                        <DETALLE>
                            <VDOCUMENTO></VDOCUMENTO>
                            <VTIPODOCUMENTO></VTIPODOCUMENTO>
                            <VREFERENCIAP></VREFERENCIAP>
                            <NMONTOPAGADO></NMONTOPAGADO>
                            <IFORMAPAGO></IFORMAPAGO>
                            <NTASA></NTASA>
                        </DETALLE>
                    </MAESTRO>)


        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Lists only the selected credit notes as `DETALLE` entries with id and amount under
    ''' `MAESTRO`. It supplies the second document for `GuardarPagoProveedor`.
    ''' </summary>
    Public Function ObtenerXml_ListaNotas(_listaNotaC As List(Of Nota)) As XElement
        Try

            ' As with payables, a non-empty list with nothing selected gives an empty `MAESTRO`,
            ' not the placeholder.
            If _listaNotaC.Count > 0 Then
                Return (<MAESTRO>
                            <%= From _nc As Nota In _listaNotaC
                                Where _nc.Seleccionado = True
                                Select <DETALLE>
                                           <INOTA><%= _nc.Id %></INOTA>
                                           <NMONTOTOTAL><%= _nc.Monto %></NMONTOTOTAL>
                                       </DETALLE>
                            %>
                        </MAESTRO>)
            End If


            Dim _xml As New XElement("MAESTRO",
                                         New XElement("DETALLE",
                                                      New XElement("INOTA", ""),
                                                      New XElement("NMONTOTOTAL", "")
                                         ))
            Return _xml

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the data layer's payment-form record for the given payment-type code, using a fresh
    ''' data-access instance.
    ''' </summary>
    Public Function ObtenerFormaPagoProveedorValor(ByVal _tipoPago As Integer) As FormaPagoProveedor
        Try
            Dim _adCuentasxPagar As New AdCuentasPorPagar

            Return _adCuentasxPagar.ObtenerFormaPagoProveedorValor(_tipoPago)

        Catch ex As Exception
            Throw New Exception("Se produjo un error al cargar la información")
        End Try
    End Function

    ''' <summary>
    ''' Asks the user for confirmation with a modal dialog before saving, so the call blocks until
    ''' the user answers.
    ''' </summary>
    Public Function GuardarNotas(ByVal _listaNotas As List(Of Nota), ByVal _nombreModulo As String) As Boolean
        Dim _guardo As Boolean = False

        Try
            ' If the user answers No, neither the XML is built nor the data layer called, and the
            ' method returns False.
            If (MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
                _guardo = _adCuentasPorPagar.GuardarNota(CrearXmlNotas(_listaNotas), _nombreModulo)
            End If

            Return _guardo

        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Serializes every note in the list, with no `Seleccionado` filter, into `MAESTROS` (plural
    ''' root). Each `DETALLE` carries the note's identifiers, dates, amount breakdown, balance,
    ''' supplier, rate, reference and remarks.
    ''' </summary>
    Public Function CrearXmlNotas(ByVal _listaNotas As List(Of Nota)) As XElement
        Try
            ' Each property value is placed as element content. The data layer receives one
            ' `DETALLE` per note in list order.
            If _listaNotas.Count > 0 Then
                Return (<MAESTROS>
                            <%=
                                From _nota As Nota In _listaNotas
                                Select <DETALLE>
                                           <ICUENTA><%= _nota.Id %></ICUENTA>
                                           <VTIPODOC><%= _nota.Tipo %></VTIPODOC>
                                           <VNRODOC><%= _nota.Nro %></VNRODOC>
                                           <DFECHA><%= _nota.Fecha %></DFECHA>
                                           <NMONTOTOTAL><%= _nota.MontoTotal %></NMONTOTOTAL>
                                           <NMONTOGRAVADO><%= _nota.MontoGravado %></NMONTOGRAVADO>
                                           <NMONTOEXENTO><%= _nota.MontoExento %></NMONTOEXENTO>
                                           <NMONTOALICUOTA><%= _nota.MontoImpuesto %></NMONTOALICUOTA>
                                           <NALICUOTA><%= _nota.Iva %></NALICUOTA>
                                           <NSALDO><%= _nota.Saldo %></NSALDO>
                                           <IPROVEEDOR><%= _nota.IdProveedor %></IPROVEEDOR>
                                           <NTASA><%= _nota.Tasa %></NTASA>
                                           <VREFERENCIA><%= _nota.Referencia %></VREFERENCIA>
                                           <VFECHAVENC><%= _nota.FechaVencimiento %></VFECHAVENC>
                                           <VOBSERVACION><%= _nota.Observacion %></VOBSERVACION>

                                       </DETALLE>
                            %>
                        </MAESTROS>)
            End If
            ' Placeholder for an empty list, with the same fifteen element names as the filled
            ' case but all empty.
            Return (<MAESTROS>
                        <DETALLE>
                            <ICUENTA></ICUENTA>
                            <VTIPODOC></VTIPODOC>
                            <VNRODOC></VNRODOC>
                            <DFECHA></DFECHA>
                            <NMONTOTOTAL></NMONTOTOTAL>
                            <NMONTOGRAVADO></NMONTOGRAVADO>
                            <NMONTOEXENTO></NMONTOEXENTO>
                            <NMONTOALICUOTA></NMONTOALICUOTA>
                            <NALICUOTA></NALICUOTA>
                            <NSALDO></NSALDO>
                            <IPROVEEDOR></IPROVEEDOR>
                            <NTASA></NTASA>
                            <VREFERENCIA></VREFERENCIA>
                            <VFECHAVENC></VFECHAVENC>
                            <VOBSERVACION></VOBSERVACION>
                        </DETALLE>
                    </MAESTROS>)
        Catch ex As Exception
            ' The bare `Throw` rethrows the caught exception with its original stack trace.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns client items from the shared data-access instance, the same one used for the
    ''' payables queries.
    ''' </summary>
    Public Function ObtenerItemsClientes() As List(Of Cliente)
        Dim ad As New AdCliente
        Try
            Return _adCuentasPorPagar.ObtenerItemsClientes
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
