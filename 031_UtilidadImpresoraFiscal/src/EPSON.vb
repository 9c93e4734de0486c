' Adapts the ImpresoraBase printer contract to the PrinterEPSON library. Every device operation
' goes through the one Impresora object held in _obj, and its string replies become the base
' contract's 1 (reply "OK") or 0. Invoice and credit-note methods map onto the library's open,
' add-item, begin-close and close calls, while payment and address lines are printed as free text
' through EnviarTexto. Status and counter queries send an Estatus or serial request and then split
' UltimaRespuesta on commas to read one field. ReImprimirFactura rebuilds a stored invoice as a
' 40-column non-fiscal document with the help of ProcesarPagosReimpresion and
' EfectuarPagosReimpresion. Overrides with no library call here return 1 without contacting the
' device, and Option Compare Text makes every = comparison on strings in this file
' case-insensitive, so "ok" also counts as success.
Option Compare Text

Imports PrinterEPSON

Partial Public Class EPSON : Inherits ImpresoraBase
    ''' <summary>
    ''' The single library connection that every method in this class uses. The status methods call
    ''' UltimaRespuesta right after their Estatus or ObtenerSerialImpresora request on this same
    ''' object and split that text on commas. When changing them, keep each request and its
    ''' UltimaRespuesta read adjacent so that no other _obj call comes between them.
    ''' </summary>
    Dim _obj As New PrinterEPSON.Impresora

    'Función para definir el puerto (COM4 o USB001...)
    Public Overrides Function DefinirPuerto(_puerto As String) As Integer
        Try
            Me.Port = _puerto
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para abrir el puerto fiscal
    Public Overrides Function AbrirPuertoSerial(Puerto As String) As Integer
        If AbrirPuerto() = 1 Then
            Return 1
        Else
            Return 0
        End If
    End Function

    Public Overrides Function AbrirPuerto() As Integer
        ' String.Replace is case-sensitive even under Option Compare Text, so only an upper-case
        ' prefix is removed: "COM4" becomes "4" and "USB001" passes unchanged. This runs before
        ' the Try, so an unset Port raises to the caller instead of returning 0. Calling it again
        ' is harmless because the prefix is already gone.
        Me.Port = Me.Port.Replace("COM", "")
        ' Closes first so that an open port is reopened from a closed state. The close result is
        ' ignored, so a close that fails because nothing was open does not block the open that
        ' follows.
        CerrarPuerto()
        Try
            ' Any library exception during the open is turned into 0, the same as a reply other
            ' than "OK".
            If _obj.AbrirPuerto(Port) = "OK" Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Función para cerrar el puerto
    Public Overrides Function CerrarPuerto() As Integer
        Try
            ' A reply other than "OK" and an exception both give 0. AbrirPuerto also calls this
            ' before every open.
            If _obj.CerrarPuerto = "OK" Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Función para cerrar el puerto
    Public Overrides Function CerrarPuertoSerial() As Integer
        ' Same result as CerrarPuerto, which it calls directly.
        If CerrarPuerto() = 1 Then
            Return 1
        Else
            Return 0
        End If
    End Function

    'Función para abrir un comprobante fiscal
    Public Overrides Function AbrirComprobanteFactura(_rif As String, _nombre As String) As Integer
        Dim resp As String
        Dim margen As Integer = 0
        Try
            ' Splits the customer name across two outputs. The first 38 characters go into the
            ' invoice header through AbrirFactura, together with the full RIF. Example: a
            ' 50-character name sends characters 0-37 here and the remaining 12 as a free-text
            ' line.
            margen = IIf(_nombre.Length > 38, 38, _nombre.Length)
            resp = _obj.AbrirFactura(_nombre.Substring(0, margen), _rif)
            ' Only names longer than 38 characters get the second line, which holds at most 38
            ' more. A 90-character name sends 38 and then 38, and its last 14 characters are not
            ' printed. This line is sent even when AbrirFactura failed.
            If _nombre.Length > 38 Then
                margen = IIf(_nombre.Length > 76, 38, _nombre.Length - 38)
                EnviarTexto(_nombre.Substring(38, margen), 0, 0)
            End If

            ' The return value reflects only the AbrirFactura reply, not the EnviarTexto result
            ' for the second name line. A null name throws inside the Try and gives 0.
            If resp = "OK" Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Función para abrir un comprobante fiscal
    Public Overrides Function AbrirComprobanteFactura(_rif As String, _nombre As String, _direccion As String) As Integer
        Dim resp As String
        Dim margen As Integer = 0
        Dim rifmargen As Integer = 0
        Try
            margen = IIf(_nombre.Length > 38, 38, _nombre.Length)
            ' The RIF is cut to at most 12 characters here, while the two-argument overload sends
            ' it uncut.
            rifmargen = IIf(_rif.Length >= 12, 12, _rif.Length)
            resp = _obj.AbrirFactura(_nombre.Substring(0, margen), _rif.Substring(0, rifmargen))

            ' Same 38 + 38 name split as the two-argument overload.
            If _nombre.Length > 38 Then
                margen = IIf(_nombre.Length > 76, 38, _nombre.Length - 38)
                EnviarTexto(_nombre.Substring(38, margen), 0, 0)
            End If

            ' The address is printed only after the header opened successfully. "DIRECCION: " is
            ' 11 characters, so the first chunk takes 29 address characters for a 40-character
            ' line. Example: an 80-character address prints 29, then characters 29-68 (40), then
            ' characters 69-79 (11).
            If resp = "OK" Then
                EnviarTexto("DIRECCION: " & _direccion.Substring(0, Math.Min(29, _direccion.Length)), 0, 0)

                If _direccion.Length > 29 Then
                    ' Second address line: up to 40 characters starting at position 29. Addresses
                    ' of 29 characters or fewer skip it.
                    margen = IIf(_direccion.Length > 69, 40, _direccion.Length - 29)
                    EnviarTexto(_direccion.Substring(29, margen), 0, 0)
                End If

                If _direccion.Length > 69 Then
                    ' Third address line: up to 40 characters starting at position 69. An address
                    ' of 109 characters fills all three lines exactly, and anything past that is
                    ' not printed.
                    margen = IIf(_direccion.Length >= 109, 40, _direccion.Length - 69)
                    EnviarTexto(_direccion.Substring(69, margen), 0, 0)
                End If

                ' A 40-dash separator closes the header block. It is sent only on the success
                ' path.
                EnviarTexto("----------------------------------------", 0, 0)

                ' Returns 1 once the header opened, whatever the EnviarTexto calls replied.
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            ' Unlike the two-argument overload, exceptions are rethrown. A null _direccion, for
            ' example, reaches the caller instead of giving 0.
            Throw ex
        End Try
    End Function

    'Función para vender un artículo
    Public Overrides Function VenderArticulo(_codigo As String, _descripcion As String, _alicuota As String, _cantidad As String, _precio As String, _descuento As String) As Integer
        Try

            ' The library expects a dot as the decimal mark, so "12,50" becomes "12.50".
            If _precio.Contains(",") Then
                _precio = _precio.Replace(",", ".")
            End If

            ' Removes the separator from the tax rate: "16,00" and "16.00" both become "1600". If
            ' a comma is present, only commas are removed.
            If _alicuota.Contains(",") Then
                _alicuota = _alicuota.Replace(",", "")
            ElseIf _alicuota.Contains(".") Then
                _alicuota = _alicuota.Replace(".", "")
            End If

            ' Adds two decimals to whole quantities: "2" becomes "2.00", while "3.00" already
            ' contains ".00" and is sent as it is.
            If _cantidad.Contains(".00") Then
                _cantidad = _cantidad
            Else
                _cantidad = _cantidad & ".00"
            End If

            ' Only description, quantity, price and rate are passed to AgregarItem; _codigo and
            ' _descuento are not sent. IIf works here because both branches are plain constants.
            Return IIf(_obj.AgregarItem(_descripcion, _cantidad, _precio, _alicuota) = "OK", 1, 0)

        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Funcion que Inicia el Cierre de Comprobante Fiscal
    Public Overrides Function IniciarCierreComprobanteFactura(_incrementodescuento As String, _tipoincrementodescuento As String, _valorincrementodescuento As String) As Integer
        Try
            ' None of the three increment/discount arguments are used. The same library call also
            ' begins the close of credit notes.
            Return IIf(_obj.IniciarCierreFactura() = "OK", 1, 0)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Función para efectuar pago fijo del documento
    Public Overrides Function EfectuarPago(_formapago As String, _valorformapago As String) As Integer
        Try
            Dim longitud As Integer = 0
            Dim strNeto As String = ""

            Dim longitudPago As Integer = 0
            Dim strPago As String = ""
            Dim espacios As Integer = 0

            ' Caps the payment-method label at 25 characters so that the amount still fits on the
            ' 40-column line.
            longitud = IIf(_formapago.Length > 25, 25, _formapago.Length)
            _formapago = _formapago.Substring(0, longitud)

            _valorformapago = Format((Convert.ToDouble(_valorformapago)), "##,##0.00")

            longitudPago = _valorformapago.Length + _formapago.Length
            ' Fills the gap so that label + spaces + amount make exactly 40 characters. Example:
            ' "EFECTIVO" (8) and an 8-character amount leave 24 spaces.
            espacios = 40 - longitudPago
            ' Formatting an empty string with alignment -N yields N spaces. If label and amount
            ' together exceed 40, N is negative, the format string becomes invalid, and the
            ' FormatException is caught below as 0.
            strPago = String.Format("{0,-" & espacios.ToString() & "}", strPago)

            strNeto = _formapago & strPago & _valorformapago
            ' Printed as one free-text line through EnviarTexto, whose integer result is compared
            ' as text with "1".
            Return IIf(CStr(EnviarTexto(strNeto, 0, 0)) = "1", 1, 0)
        Catch ex As Exception
            Return 0
        End Try
    End Function
#Region "Pago"
    ''' <summary>
    ''' Prints the payment block for an invoice or credit note from the stored payment list.
    ''' _formapago and _valorformapago are not read. Amounts are totalled per method and each
    ''' non-zero total is sent through the two-argument EfectuarPago. There is no Try, so a null
    ''' list raises to the caller. The return is 1 whatever the individual payment lines reply.
    ''' </summary>
    Public Overrides Function EfectuarPago(_formapago As String, _valorformapago As String, _listpago As List(Of EntidadNegocio.SDS.FacturaPago), _tipoDocumento As Integer) As Integer
        Dim _efectivo As Double = 0
        Dim _punto As Double = 0
        Dim _transferencia As Double = 0 'TRANSFERENCIA
        Dim _divisa As Double = 0
        Dim _ninguno As Double = 0

        Dim formapagoEFECTIVO As String = ""
        Dim formapagoPUNTO As String = ""
        Dim formapagoTRANSFERENCIA As String = ""
        Dim formapagoDIVISA As String = ""
        Dim formapagoNINGUNO As String = ""

        ' Only document types 3 and 4 fill the totals. Any other value leaves all five at zero, so
        ' the method returns 1 without printing anything.
        Select Case _tipoDocumento
            ' Type 3 sums only positive amounts per description. Because of Option Compare Text,
            ' "Efectivo" and "EFECTIVO" are totalled together. Example: EFECTIVO 50, EFECTIVO 30,
            ' PUNTO 20 and EFECTIVO -10 give an efectivo total of 80 and a punto total of 20.
            Case 3
                '#################################### SE CALCULAN LOS MONTOS POSITIVOS
                _efectivo = Aggregate x In _listpago Where x.Monto > 0 And x.Descripcion = "EFECTIVO" Into Sum(x.Monto)
                _punto = Aggregate x In _listpago Where x.Monto > 0 And x.Descripcion = "PUNTO" Into Sum(x.Monto)
                _transferencia = Aggregate x In _listpago Where x.Monto > 0 And x.Descripcion = "TRANSFERENCIA" Into Sum(x.Monto)
                _divisa = Aggregate x In _listpago Where x.Monto > 0 And x.Descripcion = "DIVISAS" Into Sum(x.Monto)
                _ninguno = Aggregate x In _listpago Where x.Monto > 0 And x.Descripcion = "NINGUNO" Into Sum(x.Monto)

                ' The printed label is the first matching Descripcion as stored in the list, so
                ' its letter case comes from the data. Without a match it is Nothing, but then the
                ' total is 0 and the label is never printed.
                formapagoEFECTIVO = (From x In _listpago Where x.Monto > 0 And x.Descripcion = "EFECTIVO" Select x.Descripcion).Distinct().FirstOrDefault()
                formapagoPUNTO = (From x In _listpago Where x.Monto > 0 And x.Descripcion = "PUNTO" Select x.Descripcion).FirstOrDefault()
                formapagoTRANSFERENCIA = (From x In _listpago Where x.Monto > 0 And x.Descripcion = "TRANSFERENCIA" Select x.Descripcion).FirstOrDefault()
                formapagoDIVISA = (From x In _listpago Where x.Monto > 0 And x.Descripcion = "DIVISAS" Select x.Descripcion).FirstOrDefault()
                ' NINGUNO entries always print under the fixed label "NOTA DE CREDITO", whatever
                ' their Descripcion text.
                formapagoNINGUNO = "NOTA DE CREDITO"
            ' Type 4 sums only negative amounts per description, and they are made positive
            ' further down.
            Case 4
                '#################################### SE TOMAN LOS MONTOS NEGATIVOS Y SE CONVIERTEN A POSITIVOS
                _efectivo = Aggregate x In _listpago Where x.Monto < 0 And x.Descripcion = "EFECTIVO" Into Sum(x.Monto)
                _punto = Aggregate x In _listpago Where x.Monto < 0 And x.Descripcion = "PUNTO" Into Sum(x.Monto)
                _transferencia = Aggregate x In _listpago Where x.Monto < 0 And x.Descripcion = "TRANSFERENCIA" Into Sum(x.Monto)
                _divisa = Aggregate x In _listpago Where x.Monto < 0 And x.Descripcion = "DIVISAS" Into Sum(x.Monto)
                _ninguno = Aggregate x In _listpago Where x.Monto < 0 And x.Descripcion = "NINGUNO" Into Sum(x.Monto)

                formapagoEFECTIVO = (From x In _listpago Where x.Monto < 0 And x.Descripcion = "EFECTIVO" Select x.Descripcion).FirstOrDefault()
                formapagoPUNTO = (From x In _listpago Where x.Monto < 0 And x.Descripcion = "PUNTO" Select x.Descripcion).FirstOrDefault()
                formapagoTRANSFERENCIA = (From x In _listpago Where x.Monto < 0 And x.Descripcion = "TRANSFERENCIA" Select x.Descripcion).FirstOrDefault()
                formapagoDIVISA = (From x In _listpago Where x.Monto < 0 And x.Descripcion = "DIVISAS" Select x.Descripcion).FirstOrDefault()
                formapagoNINGUNO = "NOTA DE CREDITO"

                ' Negating turns, for example, EFECTIVO -40 and -10 (sum -50) into 50. The printed
                ' amount therefore never carries a minus sign.
                _efectivo = _efectivo * -1
                _punto = _punto * -1
                _transferencia = _transferencia * -1
                _divisa = _divisa * -1
                _ninguno = _ninguno * -1
        End Select

        ' Totals of zero print nothing. Otherwise a dashed separator comes first and then one line
        ' per method, always in the order efectivo, punto, transferencia, divisas, ninguno,
        ' whatever order the list has.
        If _efectivo <> 0 Or _punto <> 0 Or _transferencia <> 0 Or _divisa <> 0 Or _ninguno <> 0 Then

            EnviarTexto("----------------------------------------", 0, 0)
            If _efectivo <> 0 Then
                EfectuarPago(formapagoEFECTIVO, _efectivo.ToString())
            End If

            If _punto <> 0 Then
                EfectuarPago(formapagoPUNTO, _punto.ToString())
            End If

            If _transferencia <> 0 Then
                EfectuarPago(formapagoTRANSFERENCIA, _transferencia.ToString())
            End If

            If _divisa <> 0 Then
                EfectuarPago(formapagoDIVISA, _divisa.ToString())
            End If

            If _ninguno <> 0 Then
                EfectuarPago(formapagoNINGUNO, _ninguno.ToString())
            End If

        Else
            Return 1
        End If

        ' The results of the EfectuarPago calls above are discarded, so 1 only means the block was
        ' processed.
        Return 1
    End Function
#End Region

    'Funcion para Cerrar Comprobante Fiscal
    Public Overrides Function CerrarComprobanteFactura(_formapago As String, _incrementodescuento As String, _tipoincrementodescuento As String, _valorincrementodescuento As String, _valorpago As String, _mensaje As String) As Integer
        Try
            ' All six arguments are ignored. Closing relies only on the state the library has
            ' already built from the earlier calls. The same call closes credit notes.
            Return IIf(_obj.CerrarFactura() = "OK", 1, 0)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Función que permite escribir texto de libre escritura
    Public Overrides Function EnviarTexto(Texto As String, Linea As Integer, Columna As Integer) As Integer
        Try
            ' Linea and Columna are not passed on. The library places the text itself, so callers
            ' cannot position it.
            Return IIf(_obj.EnviarTexto(Texto) = "OK", 1, 0)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Función para abrir un comprobante Nota de Credito
    Public Overrides Function AbrirComprobanteNotaCredito(_nombre As String, _numeroserie As String, _rif As String, _dia As String, _mes As String, _ano As String, _hora As String, _minuto As String, _segundo As String, _coo As String) As Integer
        Dim resp As String
        Dim _docafectarfecha As String
        Dim _docafectarhora As String

        Try
            ' Pads days 1-9 to two digits: "7" becomes "07", while "07" and "15" are left as they
            ' are. A non-numeric day makes CInt throw, which the Catch below turns into 0.
            If (CInt(_dia) >= 1 And CInt(_dia) <= 9) And _dia.Length <> 2 Then
                _dia = _dia.PadLeft(2, "0")
            End If

            If (CInt(_mes) >= 1 And CInt(_mes) <= 9) And _mes.Length <> 2 Then
                _mes = _mes.PadLeft(2, "0")
            End If

            ' Builds the affected document's date as day/month/two-digit year, and Right keeps the
            ' last two digits of a four-digit year. The time is hours:minutes only; _segundo is
            ' not used.
            _docafectarfecha = _dia & "/" & _mes & "/" & Right(_ano, 2)
            _docafectarhora = _hora & ":" & _minuto

            Dim margen As Integer = 0
            ' The customer name is cut to 35 characters for the credit-note header, 3 fewer than
            ' the invoice header allows.
            margen = IIf(_nombre.Length > 35, 35, _nombre.Length)
            _nombre = _nombre.Substring(0, margen)

            ' The library's argument order differs from this method's: name, RIF, COO, serial
            ' number, date, time.
            resp = _obj.AbrirComprobanteNotaCredito(_nombre, _rif, _coo, _numeroserie, _docafectarfecha, _docafectarhora)

            If resp = "OK" Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            ' Covers failed CInt conversions and null arguments as well as library errors.
            Return 0
        End Try
    End Function

    Public Overrides Function AbrirNotaCredito(_facturaafectada As String, _rif As String, _cliente As String, mcf As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para devolver un artículo
    Public Overrides Function DevolverArticulo(_codigo As String, _descripcion As String, _alicuota As String, _cantidad As String, _precio As String, _descuento As String) As Integer
        ' Same price, rate and quantity normalization as VenderArticulo. Here it runs before the
        ' Try, so a null argument raises to the caller instead of giving 0.
        If _precio.Contains(",") Then
            _precio = _precio.Replace(",", ".")
        End If

        If _alicuota.Contains(",") Then
            _alicuota = _alicuota.Replace(",", "")
        ElseIf _alicuota.Contains(".") Then
            _alicuota = _alicuota.Replace(".", "")
        End If

        If _cantidad.Contains(".00") Then
            _cantidad = _cantidad
        Else
            _cantidad = _cantidad & ".00"
        End If

        Try
            ' Returned items use the same AgregarItem call as sales and are added to whatever
            ' document the library currently has open, normally the credit note opened by
            ' AbrirComprobanteNotaCredito.
            Return IIf(_obj.AgregarItem(_descripcion, _cantidad, _precio, _alicuota) = "OK", 1, 0)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Funcion que Inicia el Cierre de Comprobante Fiscal
    Public Overrides Function IniciarCierreComprobanteNotaCredito() As Integer
        Try
            ' Uses the same library call as IniciarCierreComprobanteFactura.
            Return IIf(_obj.IniciarCierreFactura() = "OK", 1, 0)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Funcion para Cerrar Comprobante Fiscal
    Public Overrides Function CerrarComprobantenNotaCredito(_mensaje As String) As Integer
        Try
            ' Uses the same library call as CerrarComprobanteFactura; _mensaje is not printed.
            Return IIf(_obj.CerrarFactura() = "OK", 1, 0)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Función para la impresión de una "X"
    Public Overrides Function ImprimirX() As Integer
        Try
            Return IIf(_obj.ImprimirX() = "OK", 1, 0)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Función para la impresión de una "X"
    Public Overrides Function ImprimirX_Archivo() As Integer
        Try
            ' Sends the same ImprimirX request as ImprimirX; nothing is written to a file here.
            Return IIf(_obj.ImprimirX() = "OK", 1, 0)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Función para la impresión de una "Z"
    Public Overrides Function ImprimirZ(_fecha As String, _hora As String) As Integer
        Try
            ' _fecha and _hora are not passed on. The library runs its Z report without them.
            Return IIf(_obj.ImprimirZ() = "OK", 1, 0)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Función para obtener el número de serie de la impresora
    Public Overrides Function NumeroSerie() As String
        Dim resp As String = ""
        ' The reply to the serial request is read through UltimaRespuesta, and its third
        ' comma-separated field (index 2) is returned. These calls sit outside the Try, so a reply
        ' with fewer than three fields throws ArgumentOutOfRangeException from ElementAt to the
        ' caller.
        resp = _obj.ObtenerSerialImpresora()
        resp = _obj.UltimaRespuesta()
        resp = resp.Split(",".ToCharArray()).ElementAt(2)
        Try
            Dim tamano As Integer = resp.Length
            Return resp
        Catch ex As Exception
            Return resp
        End Try
    End Function

    'Funciones propias de la Impresora EPSON FP-80

#Region "Comprobante no Fiscal"
    'Función para abrir un comprobante No Fiscal
    Public Overrides Function AbrirComprobanteNoFiscal(_formapago As String, _numerocomprobante As String, _valor As String) As Integer
        Dim resp As String
        ' The library call comes before the Try, so its exceptions reach the caller and only the
        ' reply check is inside. The three arguments are not used.
        resp = _obj.AbrirComprobanteNoFiscal()
        Try


            If resp = "OK" Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Función para imprimir texto en el comprobante No Fiscal
    Public Overrides Function ImprimirComprobanteNoFiscal(_mensaje As String) As Integer
        Dim resp As String
        ' The whole _mensaje goes out as one line. The layouts elsewhere in this class keep such
        ' lines at 40 characters.
        resp = _obj.ImprimirComprobanteNoFiscal(_mensaje)
        Try


            If resp = "OK" Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Función para cerrar el comprobante No Fiscal
    Public Overrides Function CerrarComprobanteNoFiscal() As Integer
        Dim resp As String
        ' Ends the non-fiscal document opened by AbrirComprobanteNoFiscal. Library exceptions are
        ' not caught, as in the open call.
        resp = _obj.CerrarComprobanteNoFiscal()
        Try


            If resp = "OK" Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function
#End Region

    'Funcion para enviar comandos a la impresora Fiscal
    Public Overrides Function EnviarComando(Comando As String, TamanoComando As Integer) As Integer
        ' TamanoComando is not used, and the assignment to the function name is replaced by the
        ' Return that follows.
        EnviarComando = 0
        Dim resp As String
        resp = _obj.EnviarComando(Comando)
        Try


            If resp = "OK" Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Funcion para abrir la gaveta de valores conectada a la Impresora Fiscal
    Public Overrides Function AbrirGaveta() As Integer
        AbrirGaveta = 0
        Dim resp As String
        ' Opens the drawer through the library. The call sits outside the Try, so exceptions reach
        ' the caller.
        resp = _obj.AbrirGaveta()
        Try


            If resp = "OK" Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Función para verificar el estado de la impresora
    Public Overrides Function VerificarEstadoImpresora(ByRef ACK As Integer, ByRef ST1 As Integer, ByRef ST2 As Integer) As Boolean
        Try
            ' Always returns True, and ACK, ST1 and ST2 keep the values the caller passed in.
            Return True
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para imprimir los medios de pago configurados
    Public Overrides Function ImprimirMediosPago() As Integer
        '***************** IDENTIFICADOR DE IMPRESORA FISCAL ***********************
        Dim resp As String
        ' Prints a fixed test document listing the payment-method codes 01, 02, 03, 04 and 20.
        ' Each padded text line is 40 characters wide.
        resp = _obj.AbrirComprobanteNoFiscal()
        resp = _obj.ImprimirComprobanteNoFiscal("        ESTO ES UNA IMPRESION DE        ")
        resp = _obj.ImprimirComprobanteNoFiscal("      PRUEBA EMITIDA POR OBVARIA      ")
        resp = _obj.ImprimirComprobanteNoFiscal("                                        ")
        resp = _obj.ImprimirComprobanteNoFiscal("      CONFIGURE SUS MEDIOS DE PAGO      ")
        resp = _obj.ImprimirComprobanteNoFiscal("                                        ")
        resp = _obj.ImprimirComprobanteNoFiscal("01 - EFECTIVO                           ")
        resp = _obj.ImprimirComprobanteNoFiscal("02 - PUNTO                              ")
        resp = _obj.ImprimirComprobanteNoFiscal("03 - PAGO MOVIL                         ")
        resp = _obj.ImprimirComprobanteNoFiscal("04 - TRANSFERENCIA                      ")
        resp = _obj.ImprimirComprobanteNoFiscal("20 - DIVISAS                            ")
        ' Each reply overwrites resp, so only the close reply decides the result. A failed print
        ' line does not show in the return value.
        resp = _obj.CerrarComprobanteNoFiscal()


        Try

            If resp = "OK" Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Función para verificar si la impresora está prendida
    Public Overrides Function VerificaImpesoraPrendida() As Integer
        Try
            ' Status query "E" answered with "OK" counts as switched on. Library exceptions are
            ' rethrown, not turned into 0.
            If _obj.Estatus("E") = "OK" Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    'Función para verificar si la impresora está en línea
    Public Overrides Function VerificaImpesoraEnLinea() As Integer
        Try
            If _obj.Estatus("E") = "OK" Then

                ' After a successful "E" status query, the comma-separated reply is read. Its
                ' fourth field (index 3) must be exactly "00" for the printer to count as online.
                Dim _estatus As String = Me._obj.UltimaRespuesta()
                Dim _arrEstatus() As String = _estatus.Split(",")

                ' A reply with fewer than four fields throws IndexOutOfRangeException, which the
                ' Catch rethrows to the caller.
                If _arrEstatus(3) = "00" Then
                    Return 1
                Else
                    Return 0
                End If
            Else
                Return 0
            End If
        Catch ex As Exception
            Throw ex
        End Try

    End Function
    'Función para obtener el número de la última factura
    Public Overrides Function UltimaFactura() As Integer
        Try
            Dim UltimoReporte As String

            ' Status query "N"; the invoice counter is read from the tenth field (index 9) of its
            ' reply.
            UltimoReporte = _obj.Estatus("N")
            UltimoReporte = _obj.UltimaRespuesta()
            UltimoReporte = UltimoReporte.Split(",").ElementAt(9)

            Dim resu As Integer
            ' CInt accepts zero-padded text, so "00000123" gives 123. A counter of 0 or below
            ' gives 0, and non-numeric text or a missing field lands in the Catch, which also
            ' returns 0.
            If CInt(UltimoReporte) >= 1 Then
                resu = UltimoReporte
                Return resu
            Else
                Return 0
            End If

        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Función para obtener el número de última nota de crédito
    Public Overrides Function UltimaNotaCredito() As Integer
        Try
            Dim UltimoReporte As String

            ' Status query "T"; the credit-note counter is the eighth field (index 7) of its
            ' reply. It has the same 0-on-failure rules as UltimaFactura.
            UltimoReporte = _obj.Estatus("T")
            UltimoReporte = _obj.UltimaRespuesta()
            UltimoReporte = UltimoReporte.Split(",").ElementAt(7)

            Dim resu As Integer
            If CInt(UltimoReporte) >= 1 Then
                resu = UltimoReporte
                Return resu
            Else
                Return 0
            End If

        Catch ex As Exception
            Return 0
        End Try
    End Function

    Public Overrides Function NotaPieIGTF(_baseIGTF As Decimal, _montoIGTF As Decimal, _montoTotalIGTF As Decimal) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function CerrarFacturaIGTF() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para programar alícuota
    Public Overrides Function ProgramarAlicuota(_alicuota As String, ICMS_ISS As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para programar redondeo
    Public Overrides Function ProgramarRedondeo() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para programar truncamiento
    Public Overrides Function ProgramarTruncamiento() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para anular el último bunde
    Public Overrides Function AnularArticuloAnterior() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para anular una factura
    Public Overrides Function AnularComprobantFactura() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Funcion para Finalizar el Cierre de Comprobante Fiscal
    Public Overrides Function FinalizarCierreComprobanteFactura(_mensaje As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para la reimpresión de una "Z"
    Public Overrides Function ReImprimirZ(_nroCierreZ As Integer) As Integer
        Try
            Dim resp As String
            ' Passes the same number as both the start and the end of the range, with mode "M", so
            ' only that one Z is reprinted. Exceptions are rethrown.
            resp = Me._obj.RepMemoriaNumero(_nroCierreZ.ToString, _nroCierreZ.ToString, "M")

            Return IIf(resp = "OK", 1, 0)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function AbrirInformeGerencial(_mensaje As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function CerrarInformeGerencial() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para la efectuar sangrías
    Public Overrides Function Sangria(_valor As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para la efectuar provisiones
    Public Overrides Function Provision(_valor As String, _formapago As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para obtener los valores de los acumulados diarios por incrementos
    Public Overrides Function Incrementos(ByRef _valorincremento As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function DatosUltimaReduccionMFD(ByRef _datosreduccion As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para obtener los valores de los acumulados diarios por descuentos
    Public Overrides Function Descuentos(ByRef _valordescuentos As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para obtener los números de las facturas anuladas en el día
    Public Overrides Function ComprobantesAnulados(ByRef _numeroanulados As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para consultar e imprimir alícuotas programadas
    Public Overrides Function Alicuotas(ByRef _fecha As String, _alicuotas As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function Autenticar() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para consultar el estado de la gaveta de la impresora
    Public Overrides Function VerificarEstadoGaveta(ByRef _estadogaveta As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para programar los caracteres de autenticación
    Public Overrides Function ProgramaCaracterAutenticacion(_parametros As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function FechaHoraImpresora(ByRef _fecha As String, ByRef _hora As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function ObtenerFlag() As String
        Try
            Return ""
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para obtener el número de la última reducción
    Public Overrides Function ObtenerUltimoZ(_fecha As String) As Integer
        Try
            Dim UltimoReporte As String

            ' Uses the same "N" status query as UltimaFactura, but reads the twelfth field (index
            ' 11). _fecha is not used, and a counter below 1 or unreadable text gives 0.
            UltimoReporte = _obj.Estatus("N")
            UltimoReporte = _obj.UltimaRespuesta()
            UltimoReporte = UltimoReporte.Split(",").ElementAt(11)

            Dim resu As Integer
            If CInt(UltimoReporte) >= 1 Then
                resu = UltimoReporte
                Return resu
            Else
                Return 0
            End If

        Catch ex As Exception
            Return 0
        End Try
    End Function

    'Función para imprimir consulta del memoria fiscal
    Public Overrides Function LecturaMemoriaFiscalSerialFecha(_desde As String, _hasta As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para activar el cierre Z automático
    Public Overrides Function ActivarDesactivarZAutomatico(ActivarDesactivar As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    'Funcion para definir los medios de pago
    Public Overrides Function DefinirFormasPago() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Overrides Function AnularComprobanteFiscal() As Integer

        Try

            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'LCD Commands
    'Function to clean the Display
    Public Overrides Function LimpiarDisplay() As Integer

        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    'Function to move the Cursor in the Display
    Public Overrides Function MoverCursor(Direccion As String, Posiciones As Integer) As Integer

        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    'Function to Hide the Cursor in the Display
    Public Overrides Function ApagarCursor() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    'Function to Show the Cursor in the Display
    Public Overrides Function MostrarCursor() As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    'Function to defined the way to work with the Display
    Public Overrides Function ModoCursor(Modo As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    'Function to Move the Text in the Display
    Public Overrides Function MoverTexto(Direccion As String, Posiciones As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    'Function to make het text to move from right to left.
    Public Overrides Function Pasartexto(Texto As String, Velocidad As Integer, NumeroVeces As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    'Function to make the text to blink
    Public Overrides Function TextoIntermitente(Texto As String, Velocidad As Integer, NumeroVeces As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    'Function to center the text in the Display.
    Public Overrides Function CentralizarTexto(Texto As String, Linea As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    'Function to Move letter by letter the given text
    Public Overrides Function PasarLetraALetra(Texto As String, PosicionInicial As Integer, Velocidad As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    'Function to fix the nu of the price
    Public Overrides Function FijarPrecio(Texto As String, Linea As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    'Function to increment the price in the Display
    Public Overrides Function SumarPrecio(Producto As String, Valor As String, Finaliza As Integer, TextoFinal As String) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    'Function to position the cursor in a specific row and coulmn.
    Public Overrides Function PosicionarCursor(Linea As Integer, Columna As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    'Function to configure the Display according with the model of the Pos.
    Public Overrides Function ConfigurarModelo(Modelo As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Function to configure the type of Character
    Public Overrides Function SeleccionarTipoCaracter(Tipocaracter As Integer) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Función para la reimpresión de una factura
    Public Overrides Function ReImprimirFactura(_nroFactura As Integer) As Integer
        ' This numeric overload only returns 1. The reprint layout is built in the overload that
        ' takes a FacturaCab.
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#Region "Reimpresion"
    ''' <summary>
    ''' Totals payments exactly as the four-argument EfectuarPago does, with positive amounts for
    ''' type 3 and negated negative amounts for type 4. The lines are printed through
    ''' EfectuarPagosReimpresion, so they land in a non-fiscal document. It must therefore run
    ''' between AbrirComprobanteNoFiscal and CerrarComprobanteNoFiscal, as ReImprimirFactura calls
    ''' it. It returns 1 whatever the print replies are, and has no Try.
    ''' </summary>
    Public Function ProcesarPagosReimpresion(_listpago As List(Of EntidadNegocio.SDS.FacturaPago), _tipoDocumento As Integer) As Integer
        Dim _efectivo As Double = 0
        Dim _punto As Double = 0
        Dim _transferencia As Double = 0 'TRANSFERENCIA
        Dim _divisa As Double = 0
        Dim _ninguno As Double = 0

        Dim formapagoEFECTIVO As String = ""
        Dim formapagoPUNTO As String = ""
        Dim formapagoTRANSFERENCIA As String = ""
        Dim formapagoDIVISA As String = ""
        Dim formapagoNINGUNO As String = ""

        Select Case _tipoDocumento
            Case 3
                '#################################### SE CALCULAN LOS MONTOS POSITIVOS
                _efectivo = Aggregate x In _listpago Where x.Monto > 0 And x.Descripcion = "EFECTIVO" Into Sum(x.Monto)
                _punto = Aggregate x In _listpago Where x.Monto > 0 And x.Descripcion = "PUNTO" Into Sum(x.Monto)
                _transferencia = Aggregate x In _listpago Where x.Monto > 0 And x.Descripcion = "TRANSFERENCIA" Into Sum(x.Monto)
                _divisa = Aggregate x In _listpago Where x.Monto > 0 And x.Descripcion = "DIVISAS" Into Sum(x.Monto)
                _ninguno = Aggregate x In _listpago Where x.Monto > 0 And x.Descripcion = "NINGUNO" Into Sum(x.Monto)

                formapagoEFECTIVO = (From x In _listpago Where x.Monto > 0 And x.Descripcion = "EFECTIVO" Select x.Descripcion).Distinct().FirstOrDefault()
                formapagoPUNTO = (From x In _listpago Where x.Monto > 0 And x.Descripcion = "PUNTO" Select x.Descripcion).FirstOrDefault()
                formapagoTRANSFERENCIA = (From x In _listpago Where x.Monto > 0 And x.Descripcion = "TRANSFERENCIA" Select x.Descripcion).FirstOrDefault()
                formapagoDIVISA = (From x In _listpago Where x.Monto > 0 And x.Descripcion = "DIVISAS" Select x.Descripcion).FirstOrDefault()
                formapagoNINGUNO = "NOTA DE CREDITO"
            Case 4
                '#################################### SE TOMAN LOS MONTOS NEGATIVOS Y SE CONVIERTEN A POSITIVOS
                _efectivo = Aggregate x In _listpago Where x.Monto < 0 And x.Descripcion = "EFECTIVO" Into Sum(x.Monto)
                _punto = Aggregate x In _listpago Where x.Monto < 0 And x.Descripcion = "PUNTO" Into Sum(x.Monto)
                _transferencia = Aggregate x In _listpago Where x.Monto < 0 And x.Descripcion = "TRANSFERENCIA" Into Sum(x.Monto)
                _divisa = Aggregate x In _listpago Where x.Monto < 0 And x.Descripcion = "DIVISAS" Into Sum(x.Monto)
                _ninguno = Aggregate x In _listpago Where x.Monto < 0 And x.Descripcion = "NINGUNO" Into Sum(x.Monto)

                formapagoEFECTIVO = (From x In _listpago Where x.Monto < 0 And x.Descripcion = "EFECTIVO" Select x.Descripcion).FirstOrDefault()
                formapagoPUNTO = (From x In _listpago Where x.Monto < 0 And x.Descripcion = "PUNTO" Select x.Descripcion).FirstOrDefault()
                formapagoTRANSFERENCIA = (From x In _listpago Where x.Monto < 0 And x.Descripcion = "TRANSFERENCIA" Select x.Descripcion).FirstOrDefault()
                formapagoDIVISA = (From x In _listpago Where x.Monto < 0 And x.Descripcion = "DIVISAS" Select x.Descripcion).FirstOrDefault()
                formapagoNINGUNO = "NOTA DE CREDITO"

                _efectivo = _efectivo * -1
                _punto = _punto * -1
                _transferencia = _transferencia * -1
                _divisa = _divisa * -1
                _ninguno = _ninguno * -1
        End Select

        ' Each non-zero total is printed in the fixed order efectivo, punto, transferencia,
        ' divisas, ninguno.
        If _efectivo <> 0 Or _punto <> 0 Or _transferencia <> 0 Or _divisa <> 0 Then

            If _efectivo <> 0 Then
                EfectuarPagosReimpresion(formapagoEFECTIVO, _efectivo.ToString())
            End If

            If _punto <> 0 Then
                EfectuarPagosReimpresion(formapagoPUNTO, _punto.ToString())
            End If

            If _transferencia <> 0 Then
                EfectuarPagosReimpresion(formapagoTRANSFERENCIA, _transferencia.ToString())
            End If

            If _divisa <> 0 Then
                EfectuarPagosReimpresion(formapagoDIVISA, _divisa.ToString())
            End If

            If _ninguno <> 0 Then
                EfectuarPagosReimpresion(formapagoNINGUNO, _ninguno.ToString())
            End If
            ' In the reprint the dashed separator follows the payment lines, whereas the fiscal
            ' EfectuarPago prints its separator before them.
            _obj.ImprimirComprobanteNoFiscal("----------------------------------------")
        Else
            Return 1
        End If

        Return 1
    End Function

    ''' <summary>
    ''' Same 40-column layout as the two-argument EfectuarPago: a label of at most 25 characters,
    ''' padding spaces, and the amount formatted with "##,##0.00" in the current culture. It prints
    ''' through ImprimirComprobanteNoFiscal instead of EnviarTexto.
    ''' </summary>
    Public Function EfectuarPagosReimpresion(_formapago As String, _valorformapago As String) As Integer
        Try
            Dim longitud As Integer = 0
            Dim strNeto As String = ""

            Dim longitudPago As Integer = 0
            Dim strPago As String = ""
            Dim espacios As Integer = 0

            longitud = IIf(_formapago.Length > 25, 25, _formapago.Length)
            _formapago = _formapago.Substring(0, longitud)

            _valorformapago = Format((Convert.ToDouble(_valorformapago)), "##,##0.00")

            longitudPago = _valorformapago.Length + _formapago.Length
            espacios = 40 - longitudPago
            strPago = String.Format("{0,-" & espacios.ToString() & "}", strPago)

            strNeto = _formapago & strPago & _valorformapago
            ' Parse errors, over-long lines (negative padding makes String.Format throw) and
            ' library exceptions all give 0.
            Return IIf(_obj.ImprimirComprobanteNoFiscal(strNeto) = "OK", 1, 0)
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>
    ''' Reprints a stored invoice as a non-fiscal document in this order: header (number, date, RIF,
    ''' name, address), item lines, payments, tax summary, IGTF and total, then close. Every line is
    ''' built to 40 columns by measuring the label and the formatted amount and filling the gap with
    ''' spaces. Only the close reply decides the result, and exceptions before the final Try reach
    ''' the caller.
    ''' </summary>
    Public Overrides Function ReImprimirFactura(_facturacab As EntidadNegocio.SDS.FacturaCab) As Integer
        Dim resp As String = ""

        Dim _totalfacturadescripcion As String = "FCT. #"
        Dim _totalfacturanumero As String = ""
        Dim _cantidadaddigit As Integer = 0
        Dim _longitud As Integer = 0
        Dim _espacios As String = ""

        Dim textototalfactura As String = ""

        ' Zero-pads NumeroFactura to 8 digits: 123 has length 3, gets five zeros, and becomes
        ' "00000123". A number of 9 or more digits matches no case and leaves the number text
        ' empty.
        Select Case _facturacab.NumeroFactura.ToString.Length
            Case 1
                _totalfacturanumero = StrDup(7, "0")
                _totalfacturanumero = _totalfacturanumero & _facturacab.NumeroFactura.ToString
            Case 2
                _totalfacturanumero = StrDup(6, "0")
                _totalfacturanumero = _totalfacturanumero & _facturacab.NumeroFactura.ToString
            Case 3
                _totalfacturanumero = StrDup(5, "0")
                _totalfacturanumero = _totalfacturanumero & _facturacab.NumeroFactura.ToString
            Case 4
                _totalfacturanumero = StrDup(4, "0")
                _totalfacturanumero = _totalfacturanumero & _facturacab.NumeroFactura.ToString
            Case 5
                _totalfacturanumero = StrDup(3, "0")
                _totalfacturanumero = _totalfacturanumero & _facturacab.NumeroFactura.ToString
            Case 6
                _totalfacturanumero = StrDup(2, "0")
                _totalfacturanumero = _totalfacturanumero & _facturacab.NumeroFactura.ToString
            Case 7
                _totalfacturanumero = StrDup(1, "0")
                _totalfacturanumero = _totalfacturanumero & _facturacab.NumeroFactura.ToString
            Case 8
                _totalfacturanumero = _facturacab.NumeroFactura.ToString
        End Select

        ' "FCT. #" is 6 characters, so with 8 digits the gap is 40 - 14 = 26 spaces and the line
        ' is exactly 40 wide. Formatting an empty string with alignment -N gives N spaces, and
        ' every padded line below is built this way.
        _cantidadaddigit = _totalfacturadescripcion.Length + _totalfacturanumero.Length
        _longitud = 40 - _cantidadaddigit
        _espacios = String.Format("{0,-" & _longitud.ToString() & "}", _espacios)
        textototalfactura = _totalfacturadescripcion & _espacios & _totalfacturanumero

        _cantidadaddigit = 0
        _longitud = 0
        _espacios = ""

        Dim _fechafacturadescripcion As String = "FECHA DE FCT."
        Dim _fechafacturacantidad As String = _facturacab.FechaFactura.ToString("dd/MM/yyyy")
        Dim _horafacturacantidad As String = _facturacab.FechaFactura.ToString("HH:mm")
        Dim textofechafactura As String = ""

        ' The budget is 39 rather than 40 because a single space is added between date and time.
        ' Label 13 + date 10 + time 5 = 28, so the gap is 11, and 13 + 11 + 10 + 1 + 5 = 40.
        _cantidadaddigit = _fechafacturadescripcion.Length + _fechafacturacantidad.Length + _horafacturacantidad.Length
        _longitud = 39 - _cantidadaddigit
        _espacios = String.Format("{0,-" & _longitud.ToString() & "}", _espacios)
        textofechafactura = _fechafacturadescripcion & _espacios & _fechafacturacantidad & " " & _horafacturacantidad

        _cantidadaddigit = 0
        _longitud = 0
        _espacios = ""

        Dim rifmargen As Integer = 0
        Dim nombremargen As Integer = 0
        Dim rifTexto As String = ""
        Dim nombreTexto As String = ""

        ' The RIF is cut to 12 characters, giving at most 17 with "RIF: ". The name is cut to 26,
        ' and "RAZON SOCIAL: " (14) + 26 = 40.
        rifmargen = IIf(_facturacab.CedulaRif.Length > 12, 12, _facturacab.CedulaRif.Length)
        nombremargen = IIf(_facturacab.ClienteNombre.Length >= 26, 26, _facturacab.ClienteNombre.Length)

        rifTexto = "RIF: " & _facturacab.CedulaRif.Substring(0, rifmargen)
        nombreTexto = "RAZON SOCIAL: " & _facturacab.ClienteNombre.Substring(0, nombremargen)
        '-----------------------------SE ABRE EL COMPROBANTE--------------------------------
        resp = _obj.AbrirComprobanteNoFiscal()
        ' Each reply overwrites resp without being checked, so a failed header line does not stop
        ' the reprint.
        resp = _obj.ImprimirComprobanteNoFiscal(textototalfactura)
        resp = _obj.ImprimirComprobanteNoFiscal(textofechafactura)
        resp = _obj.ImprimirComprobanteNoFiscal(rifTexto)
        resp = _obj.ImprimirComprobanteNoFiscal(nombreTexto)

        Dim margenCLientePick As Integer = 0

        ' VB's string = treats Nothing as "", so both a missing and an empty address skip the
        ' whole address block.
        If _facturacab.Cliente.Direccion <> "" Then
            resp = _obj.ImprimirComprobanteNoFiscal("DIRECCION: " & _facturacab.Cliente.Direccion.Substring(0, Math.Min(29, _facturacab.Cliente.Direccion.Length)))

            ' Same split as the three-argument AbrirComprobanteFactura: 29 characters after
            ' "DIRECCION: ", then up to 40 from position 29, then up to 40 from position 69.
            ' Characters past 109 are not printed.
            If _facturacab.Cliente.Direccion.Length > 29 Then
                margenCLientePick = IIf(_facturacab.Cliente.Direccion.Length > 69, 40, _facturacab.Cliente.Direccion.Length - 29)
                resp = _obj.ImprimirComprobanteNoFiscal(_facturacab.Cliente.Direccion.Substring(29, margenCLientePick))
            End If

            If _facturacab.Cliente.Direccion.Length > 69 Then
                margenCLientePick = IIf(_facturacab.Cliente.Direccion.Length >= 109, 40, _facturacab.Cliente.Direccion.Length - 69)
                resp = _obj.ImprimirComprobanteNoFiscal(_facturacab.Cliente.Direccion.Substring(69, margenCLientePick))
            End If
        End If

        ' Separates the header from the item lines.
        resp = _obj.ImprimirComprobanteNoFiscal("----------------------------------------")

        '-----------------------------RECORRO LAS PARTIDAS--------------------------------
        For Each item In _facturacab.FacturaDet
            ' A quantity of exactly 1 prints one line with the description and the price. A
            ' quantity above 1 prints a description line and a calculation line. A quantity below
            ' 1 matches neither branch, and the item is not printed.
            If item.Cantidad = 1 Then
                Dim textodescripcionproducto As String = ""
                textodescripcionproducto = item.ProductoDescripcion

                ' The width is chosen by the length of the PrecioNeto text as printed. Each case
                ' cuts the description to N characters, adds "(G)" when Alicuota is non-zero or
                ' "(E)" when it is zero, and pads to N+5. Example for length 4: 31 characters plus
                ' "(G)" is 34, padded to 36. A printed price is never 7 long, and one of 100,000 or
                ' more matches no case, so the description is printed uncut and without a tag.
                Select Case item.PrecioNeto.ToString("##,##0.00").Length
                    Case 4
                        If textodescripcionproducto.Length > 31 Then
                            textodescripcionproducto = textodescripcionproducto.Substring(0, 31)
                        End If
                        If item.Alicuota <> 0 Then
                            'Alicuota General
                            textodescripcionproducto = textodescripcionproducto & "(G)"
                        Else
                            'Alicuota Exenta
                            textodescripcionproducto = textodescripcionproducto & "(E)"
                        End If
                        textodescripcionproducto = String.Format("{0,-36}", textodescripcionproducto)
                    Case 5
                        If textodescripcionproducto.Length > 30 Then
                            textodescripcionproducto = textodescripcionproducto.Substring(0, 30)
                        End If
                        If item.Alicuota <> 0 Then
                            'Alicuota General
                            textodescripcionproducto = textodescripcionproducto & "(G)"
                        Else
                            'Alicuota Exenta
                            textodescripcionproducto = textodescripcionproducto & "(E)"
                        End If
                        textodescripcionproducto = String.Format("{0,-35}", textodescripcionproducto)
                    Case 6
                        If textodescripcionproducto.Length > 29 Then
                            textodescripcionproducto = textodescripcionproducto.Substring(0, 29)
                        End If
                        If item.Alicuota <> 0 Then
                            'Alicuota General
                            textodescripcionproducto = textodescripcionproducto & "(G)"
                        Else
                            'Alicuota Exenta
                            textodescripcionproducto = textodescripcionproducto & "(E)"
                        End If
                        textodescripcionproducto = String.Format("{0,-34}", textodescripcionproducto)
                    Case 8
                        If textodescripcionproducto.Length > 27 Then
                            textodescripcionproducto = textodescripcionproducto.Substring(0, 27)
                        End If
                        If item.Alicuota <> 0 Then
                            'Alicuota General
                            textodescripcionproducto = textodescripcionproducto & "(G)"
                        Else
                            'Alicuota Exenta
                            textodescripcionproducto = textodescripcionproducto & "(E)"
                        End If
                        textodescripcionproducto = String.Format("{0,-32}", textodescripcionproducto)
                    Case 9
                        If textodescripcionproducto.Length > 26 Then
                            textodescripcionproducto = textodescripcionproducto.Substring(0, 26)
                        End If
                        If item.Alicuota <> 0 Then
                            'Alicuota General
                            textodescripcionproducto = textodescripcionproducto & "(G)"
                        Else
                            'Alicuota Exenta
                            textodescripcionproducto = textodescripcionproducto & "(E)"
                        End If
                        textodescripcionproducto = String.Format("{0,-31}", textodescripcionproducto)
                End Select

                ' The padded description plus the price text always comes to 40 characters in the
                ' handled cases: 36+4, 35+5, 34+6, 32+8 and 31+9.
                _obj.ImprimirComprobanteNoFiscal(textodescripcionproducto & item.PrecioNeto.ToString("##,##0.00"))

            ElseIf item.Cantidad > 1 Then
                Dim totalLinea As Double = 0
                Dim _textoConsumo As String = ""

                ' A long description is cut to 37 characters so that the 3-character tax tag makes
                ' 40. Shorter descriptions get the tag but no padding.
                If item.ProductoDescripcion.Length > 37 Then
                    _textoConsumo = item.ProductoDescripcion.Substring(0, 37)

                    If item.Alicuota <> 0 Then
                        _textoConsumo = _textoConsumo & "(G)"
                    Else
                        _textoConsumo = _textoConsumo & "(E)"
                    End If
                    _obj.ImprimirComprobanteNoFiscal(_textoConsumo)
                Else
                    If item.Alicuota <> 0 Then
                        _textoConsumo = item.ProductoDescripcion & "(G)"
                    Else
                        _textoConsumo = item.ProductoDescripcion & "(E)"
                    End If
                    _obj.ImprimirComprobanteNoFiscal(_textoConsumo)
                End If

                ' Line total as a Double, formatted below with the same "##,##0.00" pattern as the
                ' unit price.
                totalLinea = item.PrecioNeto * item.Cantidad

                Dim _textoCalculo As String = ""

                ' " x " takes 3 columns, so the numbers and spaces get 37. Example: quantity text
                ' "3", price "12.50" and total "37.50" use 11, leaving 26 spaces: 1 + 3 + 5 + 26 +
                ' 5 = 40.
                _cantidadaddigit = item.Cantidad.ToString.Length + item.PrecioNeto.ToString("##,##0.00").Length + totalLinea.ToString("##,##0.00").Length
                _longitud = 37 - _cantidadaddigit
                _espacios = String.Format("{0,-" & _longitud.ToString() & "}", _espacios)

                _textoCalculo = item.Cantidad.ToString & " x " & item.PrecioNeto.ToString("##,##0.00") & _espacios & totalLinea.ToString("##,##0.00")

                _obj.ImprimirComprobanteNoFiscal(_textoCalculo)

                _cantidadaddigit = 0
                _longitud = 0
                _espacios = ""

            End If
        Next

        ' Separates the item lines from the payment lines.
        resp = _obj.ImprimirComprobanteNoFiscal("----------------------------------------")


        ' The payments come right after the items and use type 3, so only positive payment amounts
        ' are reprinted. The return value is not checked.
        ProcesarPagosReimpresion(_facturacab.Facturapago, 3)

        ' The tax block has three shapes. With taxed base, tax and exempt amount all above zero,
        ' it prints BI, Exento and IVA lines. With only base and tax above zero, it prints BI and
        ' IVA. In every other case it prints only the Exento line. The rate in the labels is fixed
        ' text, not read from the invoice.
        If _facturacab.MontoGravado > 0 And _facturacab.MontoImpuesto > 0 And _facturacab.MontoExento > 0 Then
            '--------------------IMPRESION DE GRABADO CON IMPUESTO Y EXENTO-----------------------
            Dim textobasegrabada As String = ""
            Dim textoimpuesto As String = ""
            Dim textoexento As String = ""

            'TEXTO BASE GRAVADA
            Dim _textoBasegrabada1 As String = "BI G 16.00%"
            ' Example: "BI G 16.00%" is 11 characters and an amount of 250 formats to 6, so the
            ' gap is 23 spaces.
            _cantidadaddigit = _textoBasegrabada1.Length + _facturacab.MontoGravado.ToString("##,##0.00").Length
            _longitud = 40 - _cantidadaddigit
            _espacios = String.Format("{0,-" & _longitud.ToString() & "}", _espacios)
            textobasegrabada = _textoBasegrabada1 & _espacios & _facturacab.MontoGravado.ToString("##,##0.00")

            resp = _obj.ImprimirComprobanteNoFiscal(textobasegrabada)
            _cantidadaddigit = 0
            _longitud = 0
            _espacios = ""

            'TEXTO EXENTO
            Dim _textoexento As String = "Exento"
            _cantidadaddigit = _textoexento.Length + _facturacab.MontoExento.ToString("##,##0.00").Length
            _longitud = 40 - _cantidadaddigit
            _espacios = String.Format("{0,-" & _longitud.ToString() & "}", _espacios)
            textoexento = _textoexento & _espacios & _facturacab.MontoExento.ToString("##,##0.00")

            resp = _obj.ImprimirComprobanteNoFiscal(textoexento)
            _cantidadaddigit = 0
            _longitud = 0
            _espacios = ""

            'TEXTO IMPUESTO
            Dim _textoImpuesto As String = "IVA G 16.00%"
            _cantidadaddigit = _textoImpuesto.Length + _facturacab.MontoImpuesto.ToString("##,##0.00").Length
            _longitud = 40 - _cantidadaddigit
            _espacios = String.Format("{0,-" & _longitud.ToString() & "}", _espacios)
            textoimpuesto = _textoImpuesto & _espacios & _facturacab.MontoImpuesto.ToString("##,##0.00")

            resp = _obj.ImprimirComprobanteNoFiscal(textoimpuesto)
            _cantidadaddigit = 0
            _longitud = 0
            _espacios = ""

        ElseIf _facturacab.MontoGravado > 0 And _facturacab.MontoImpuesto > 0 Then
            ' The taxed-only case is reached when there is no positive exempt amount, and it
            ' prints no Exento line.
            Dim textobasegrabada As String = ""
            Dim textoimpuesto As String = ""

            Dim _textoBasegrabada2 As String = "BI G 16.00%"
            _cantidadaddigit = _textoBasegrabada2.Length + _facturacab.MontoGravado.ToString("##,##0.00").Length
            _longitud = 40 - _cantidadaddigit
            _espacios = String.Format("{0,-" & _longitud.ToString() & "}", _espacios)
            textobasegrabada = _textoBasegrabada2 & _espacios & _facturacab.MontoGravado.ToString("##,##0.00")

            resp = _obj.ImprimirComprobanteNoFiscal(textobasegrabada)
            _cantidadaddigit = 0
            _longitud = 0
            _espacios = ""

            Dim _textoimpuesto As String = "IVA G 16.00%"
            _cantidadaddigit = _textoimpuesto.Length + _facturacab.MontoImpuesto.ToString("##,##0.00").Length
            _longitud = 40 - _cantidadaddigit
            _espacios = String.Format("{0,-" & _longitud.ToString() & "}", _espacios)
            textoimpuesto = _textoimpuesto & _espacios & _facturacab.MontoImpuesto.ToString("##,##0.00")

            resp = _obj.ImprimirComprobanteNoFiscal(textoimpuesto)

            _cantidadaddigit = 0
            _longitud = 0
            _espacios = ""
        Else
            ' Also reached when the taxed base is positive but the tax is 0. An exempt amount of 0
            ' still prints, as "Exento" (6) + 30 spaces + "0.00" (4).
            Dim textoexento As String = ""

            Dim _textoexento As String = "Exento"
            _cantidadaddigit = _textoexento.Length + _facturacab.MontoExento.ToString("##,##0.00").Length
            _longitud = 40 - _cantidadaddigit
            _espacios = String.Format("{0,-" & _longitud.ToString() & "}", _espacios)
            textoexento = _textoexento & _espacios & _facturacab.MontoExento.ToString("##,##0.00")

            resp = _obj.ImprimirComprobanteNoFiscal(textoexento)
            _cantidadaddigit = 0
            _longitud = 0
            _espacios = ""
        End If

        ' With IGTF above zero, three lines follow: the foreign-currency payment base, the IGTF
        ' amount, and a total that includes IGTF. Otherwise only the plain total is printed.
        If _facturacab.MontoIGTF > 0 Then
            Dim _text_BaseIGTF As String = ""

            Dim _text_BaseIGTF2 As String = "PAGO DIVISA"
            _cantidadaddigit = _text_BaseIGTF2.Length + _facturacab.BaseIGTF.ToString("##,##0.00").Length
            _longitud = 40 - _cantidadaddigit
            _espacios = String.Format("{0,-" & _longitud.ToString() & "}", _espacios)
            _text_BaseIGTF = _text_BaseIGTF2 & _espacios & _facturacab.BaseIGTF.ToString("##,##0.00")

            resp = _obj.ImprimirComprobanteNoFiscal(_text_BaseIGTF)
            _cantidadaddigit = 0
            _longitud = 0
            _espacios = ""

            Dim _text_MontoIGTF As String = ""
            Dim _text_MontoIGTF2 As String = "IGTF 3%"
            _cantidadaddigit = _text_MontoIGTF2.Length + _facturacab.MontoIGTF.ToString("##,##0.00").Length
            _longitud = 40 - _cantidadaddigit
            _espacios = String.Format("{0,-" & _longitud.ToString() & "}", _espacios)
            _text_MontoIGTF = _text_MontoIGTF2 & _espacios & _facturacab.MontoIGTF.ToString("##,##0.00")

            resp = _obj.ImprimirComprobanteNoFiscal(_text_MontoIGTF)
            _cantidadaddigit = 0
            _longitud = 0
            _espacios = ""

            Dim _text_MontoTotal As String = ""
            Dim _text_MontoTotal2 As String = "TTL. Bs:"
            Dim _valortotal As Double = 0
            Dim _valortotalTexto As String = ""
            ' The printed total adds IGTF to MontoTotal. Example: 100 + 3 formats to "103.00" (6),
            ' and with "TTL. Bs:" (8) the gap is 26 spaces.
            _valortotal = _facturacab.MontoTotal + _facturacab.MontoIGTF
            _valortotalTexto = _valortotal.ToString("##,##0.00")

            _cantidadaddigit = _text_MontoTotal2.Length + _valortotalTexto.Length
            _longitud = 40 - _cantidadaddigit
            _espacios = String.Format("{0,-" & _longitud.ToString() & "}", _espacios)
            _text_MontoTotal = _text_MontoTotal2 & _espacios & _valortotalTexto

            resp = _obj.ImprimirComprobanteNoFiscal(_text_MontoTotal)
            _cantidadaddigit = 0
            _longitud = 0
            _espacios = ""

        Else
            ' Without IGTF, the total line shows MontoTotal alone, in the same 40-column layout.
            Dim _textmontototal As String = ""

            Dim _textmontototal2 As String = "TTL. Bs:"
            _cantidadaddigit = _textmontototal2.Length + _facturacab.MontoTotal.ToString("##,##0.00").Length
            _longitud = 40 - _cantidadaddigit
            _espacios = String.Format("{0,-" & _longitud.ToString() & "}", _espacios)
            _textmontototal = _textmontototal2 & _espacios & _facturacab.MontoTotal.ToString("##,##0.00")

            resp = _obj.ImprimirComprobanteNoFiscal(_textmontototal)
            _cantidadaddigit = 0
            _longitud = 0
            _espacios = ""
        End If

        ' Only this close reply reaches the check below. All earlier replies were overwritten in
        ' resp without being examined.
        resp = _obj.CerrarComprobanteNoFiscal()

        Try

            If resp = "OK" Then
                Return 1
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function
    'Metodo para retornar el monto faltante por imprimir.
    Public Overrides Function MontoFaltante(ByRef _montoPago As Double) As Integer
        Try
            Return 1
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

End Class
