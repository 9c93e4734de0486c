' Handles payment types: lookups, saving edited rows, per-printer payment-type configuration and
' daily exchange rates, with all data access through AdTipoPago. Every save path asks the user to
' confirm in a Windows Forms message box before writing. The configuration and rate saves turn the
' list into a MAESTROS/DETALLE XML document and send it in one call; Guardar saves row by row. The
' _adtipopago field is shared, and most methods replace it with a new instance first.
Imports System.Windows.Forms
Imports EntidadNegocio.General
Imports EntidadNegocio.SDS
Imports EntidadNegocio.FMS
Imports Dato.FMS
Public Class CtrlTipoPago

#Region "Atributos"
    ''' <summary>
    ''' Replaced by a new AdTipoPago in most query methods and in GuardarListaTasas. Guardar and
    ''' GuardarListaTipoPagos use whichever instance is current.
    ''' </summary>
    Private _adtipopago As New AdTipoPago
#End Region

#Region "Propiedades"
    Private WithEvents _TipoPagoActivo As TipoPago
    Public Property TipoPagoActivo As TipoPago
        Get
            ' Created on first read, so callers always get an object even if nothing was assigned.
            If _TipoPagoActivo Is Nothing Then _TipoPagoActivo = New TipoPago
            Return _TipoPagoActivo
        End Get
        Set(value As TipoPago)
            _TipoPagoActivo = value
        End Set
    End Property

#End Region

#Region "Funciones Generales"

    ''' <summary>
    ''' Rejects blank descriptions, including Nothing, because VB string equality treats Nothing as
    ''' "". It signals a failure by throwing, never by returning False.
    ''' </summary>
    Private Function Validar(_tipo As List(Of TipoPago)) As Boolean
        Dim Respuesta = False
        Dim DatosInvalidos = From t In _tipo Where t.Descripcion = ""
        Dim Resultado = (From t In DatosInvalidos Select t.Descripcion).Count
        If Resultado > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        Else
            Return True
        End If
    End Function
#End Region

#Region "Funciones de Consulta"

    Public Function ObtenerItems() As List(Of TipoPago)
        Try
            _adtipopago = New AdTipoPago
            Return _adtipopago.ObtenerItems
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItems(_idCaja As Integer) As List(Of TipoPago)
        Try
            _adtipopago = New AdTipoPago
            Return _adtipopago.ObtenerItems(_idCaja)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItemsImpresora() As List(Of TipoPago)
        Try
            _adtipopago = New AdTipoPago
            Return _adtipopago.ObtenerItemsImpresora
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItem(ByVal _id As Integer) As TipoPago
        Try
            _adtipopago = New AdTipoPago
            Return _adtipopago.ObtenerItem(_id)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItem(ByVal _descripcion As String) As TipoPago
        Try
            _adtipopago = New AdTipoPago
            Return _adtipopago.ObtenerItem(_descripcion)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region


#Region "Procedimientos de Guardar"

    Public Function Guardar(ByRef _lista As List(Of TipoPago)) As Boolean
        Try
            Dim Respuesta = False
            Dim ListaGuardar = (From P In _lista Where P.Edicion <> EnumEstatus.Edicion.Normal Select P).ToList
            ' Validates the whole incoming list, not only ListaGuardar. A blank description on an
            ' unchanged row still throws and stops the save.
            If Validar(_lista) Then
                If ListaGuardar.Count = 0 Then
                    Respuesta = False
                    Exit Function
                ElseIf ListaGuardar.Count > 0 Then
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        For Each t As TipoPago In ListaGuardar
                            ' Only the result of the last row survives in Respuesta.
                            Respuesta = _adtipopago.Guardar(t)
                        Next
                    Else
                        Exit Function
                    End If
                Else
                    Respuesta = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
            Else
                Respuesta = False
            End If
            Return Respuesta
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region


#Region "Configuración Tipos de Pago"

    Public Function ObtenerItemsFormaTipoPago() As List(Of TipoPago)
        Try
            _adtipopago = New AdTipoPago
            Return _adtipopago.ObtenerFormaPagoSistema
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItemsTipoPagoImpresora() As List(Of EntidadNegocio.General.TipoPagoImpresora)
        Try
            _adtipopago = New AdTipoPago
            Return _adtipopago.ObtenerItemsTipoPagoImpresora()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GuardarListaTipoPagos(_listaTtipoPagos As List(Of TipoPago)) As Boolean
        Try
            Dim Respuesta As Boolean = False

            ' Only rows whose Edicion is not Normal (new or changed) go into the XML batch.
            Dim ListaGuardar = (From P In _listaTtipoPagos Where P.Edicion <> EnumEstatus.Edicion.Normal Select P)
            Dim listaTipoPago = (From a In ListaGuardar Select a).ToList
            Dim TipoPago As New List(Of TipoPago)
            TipoPago = listaTipoPago
            ' TipoPagosValidos throws on any invalid row, so an invalid batch reaches the caller
            ' as an exception, not as a False result.
            If TipoPagosValidos(TipoPago) Then
                If TipoPago.Count = 0 Then
                    Respuesta = False
                Else

                    If TipoPago.Count > 0 Then
                        Dim Resultado As DialogResult = MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                        If Resultado = Windows.Forms.DialogResult.Yes Then
                            ' The XML is built only when the count is above zero, so
                            ' ObtenerXml_TipoPagos does not return Nothing on this path. The whole
                            ' batch is saved in one call. If the user answers No, Respuesta stays
                            ' False.
                            Respuesta = _adtipopago.GuardarListaFormaTipoPago(ObtenerXml_TipoPagos(TipoPago))
                        End If
                    Else
                        Respuesta = False
                        MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                End If
            Else
                Respuesta = False
            End If
            Return Respuesta
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function TipoPagosValidos(_listaTipoPagos As List(Of TipoPago)) As Boolean
        Dim Respuesta = True
        ' In VB, And binds tighter than Or, so a row is invalid if its description is empty, or if
        ' TipoPagoImpresora.Banco > 1 and IdBanco < 1. For example, Banco 2 with IdBanco 0 is
        ' rejected, while Banco 1 with IdBanco 0 passes.
        Dim TipoPagoDatosInvalidos = (From a In _listaTipoPagos Where String.IsNullOrEmpty(a.Descripcion) Or a.TipoPagoImpresora.Banco > 1 And a.IdBanco < 1)
        Dim Resultado = (From a In TipoPagoDatosInvalidos Select a.Descripcion).Count
        If Resultado > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        Else
            Return True
        End If

    End Function


    ''' <summary>
    ''' Produces one DETALLE element per row. The element names here must match what
    ''' GuardarListaFormaTipoPago reads on the data side.
    ''' </summary>
    Private Function ObtenerXml_TipoPagos(_listaTipoPagos As List(Of TipoPago)) As XElement
        Try
            If _listaTipoPagos.Count > 0 Then
                Return <MAESTROS>
                           <%= From data In _listaTipoPagos
                               Select
                               <DETALLE>
                                   <IFORMAPAGO><%= data.IdTipoPago %></IFORMAPAGO>
                                   <VREFERENCIA><%= data.Descripcion %></VREFERENCIA>
                                   <ITIPOPAGO><%= data.TipoPago1 %></ITIPOPAGO>
                                   <ITIPOPAGO2><%= data.TipoPago2 %></ITIPOPAGO2>
                                   <ITIPOPAGO3><%= data.TipoPago3 %></ITIPOPAGO3>
                                   <ITIPOPAGO4><%= data.TipoPago4 %></ITIPOPAGO4>
                                   <ITIPOPAGO5><%= data.TipoPago5 %></ITIPOPAGO5>
                                   <ITIPOPAGO6><%= data.TipoPago6 %></ITIPOPAGO6>
                                   <ITIPOPAGO7><%= data.TipoPago7 %></ITIPOPAGO7>
                                   <ITIPOPAGO8><%= data.TipoPago8 %></ITIPOPAGO8>
                                   <ITIPOPAGO9><%= data.TipoPago9 %></ITIPOPAGO9>
                                   <ITIPOPAGO10><%= data.TipoPago10 %></ITIPOPAGO10>
                                   <ITIPOPAGOCONF><%= data.TipopagoConfiguracion %></ITIPOPAGOCONF>
                                   <BEDITABLE><%= data.Editable %></BEDITABLE>
                               </DETALLE>
                           %>
                       </MAESTROS>
            Else
                ' An empty list yields Nothing instead of an empty MAESTROS element.
                Return Nothing
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Compares descriptions without regard to case and counts only active rows; inactive rows
    ''' never make a duplicate. A single match is not a duplicate, so the list may contain the entry
    ''' being checked. For example, active "Efectivo" and "EFECTIVO" give 2, so the result is True.
    ''' </summary>
    Public Function DatoDuplicado(ByVal _listaTipoPagos As List(Of TipoPago), ByVal Descripcion As String) As Boolean
        Dim cantidad = _listaTipoPagos.FindAll(Function(u) u.Descripcion.ToUpper = Descripcion.ToUpper And u.Status = EnumEstatus.Registro.Activo).Count

        If cantidad > 1 Then
            Return True
        Else
            Return False
        End If

    End Function


    Public Function ObtenerConfiguracionTipoPago() As List(Of ConfigurarTipoPago)
        Try
            _adtipopago = New AdTipoPago
            Return _adtipopago.ObtenerConfiguracionTipoPago()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerTasaDelDia() As Decimal
        Try
            _adtipopago = New AdTipoPago
            Return _adtipopago.ObtenerTasaDelDia()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerFormaPagoTasas() As List(Of EntidadNegocio.FMS.TipoPago)
        Try
            _adtipopago = New AdTipoPago
            Return _adtipopago.ObtenerFormaPagoTasas
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Sends the whole list after confirmation, with no Edicion filter and no description check. A
    ''' No answer returns False without building any XML.
    ''' </summary>
    Public Function GuardarListaTasas(_listaTtipoPagos As List(Of EntidadNegocio.FMS.TipoPago)) As Boolean
        Try
            _adtipopago = New AdTipoPago
            Dim Resultado = MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Resultado = DialogResult.Yes Then
                Dim Xml As XElement = CrearXml_TipoPagoTasas(_listaTtipoPagos)
                Return _adtipopago.GuardarListaFormaPagoTasas(Xml)
            Else
                Return False
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' One DETALLE element per row, carrying id, description and rate. An empty list gives Nothing,
    ''' and GuardarListaTasas passes that on unchanged to GuardarListaFormaPagoTasas.
    ''' </summary>
    Private Function CrearXml_TipoPagoTasas(_listaTipoPagos As List(Of EntidadNegocio.FMS.TipoPago)) As XElement
        Try
            If _listaTipoPagos.Count > 0 Then
                Return <MAESTROS>
                           <%= From data In _listaTipoPagos
                               Select
                               <DETALLE>
                                   <IFORMAPAGOSISTEMA><%= data.IdTipoPago %></IFORMAPAGOSISTEMA>
                                   <VFORMAPAGOSISTEMA><%= data.Descripcion %></VFORMAPAGOSISTEMA>
                                   <NTASA><%= data.Tasa %></NTASA>
                               </DETALLE>
                           %>
                       </MAESTROS>
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

End Class
