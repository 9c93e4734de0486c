' Business-side controller for fiscal printer records: it reads the list straight from the
' data-access object and, on save, turns the list into a MAESTRO/DETALLE XML element that the data
' layer receives in a single call. Only entries flagged as updated reach the XML, so callers must
' set each changed item's Edicion before saving. Errors are caught and rethrown unchanged.
Imports EntidadNegocio.RALBETO

Public Class CtrlImpresoraRALBETO
    Private _adImpresoraFiscal As Dato.RALBETO.AdImpresoraRALBETO

    Public Sub New()
        _adImpresoraFiscal = New Dato.RALBETO.AdImpresoraRALBETO
    End Sub

    Public Function ObtenerImpresoraFiscal() As List(Of EntidadNegocio.RALBETO.ImpresoraRALBETO)
        Try
            Return _adImpresoraFiscal.ObtenerImpresoraFiscal()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GuardarImpresoraFiscal(ByVal _listaImpresoraFiscal As List(Of EntidadNegocio.RALBETO.ImpresoraRALBETO)) As Boolean
        ' A fresh data-access instance is declared locally here, shadowing the field, so saving
        ' does not use the one built in the constructor.
        Dim _adImpresoraFiscal As New Dato.RALBETO.AdImpresoraRALBETO
        Try
            Return _adImpresoraFiscal.GuardarImpresoraFiscal(Me.ObtenerXml_ImpresoraFiscal(_listaImpresoraFiscal))
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Builds one DETALLE per item whose Edicion is Actualizado; for example three items with two
    ''' updated yield two DETALLE elements, and a non-empty list with none updated yields an empty
    ''' MAESTRO. A Nothing list fails on Count and the exception is rethrown.
    ''' </summary>
    Private Function ObtenerXml_ImpresoraFiscal(ByVal _listaImpresoraFiscal As List(Of EntidadNegocio.RALBETO.ImpresoraRALBETO)) As Xml.Linq.XElement
        Try
            If _listaImpresoraFiscal.Count > 0 Then
                Return <MAESTRO>
                               <%= From _Impresora In _listaImpresoraFiscal
                             Where _Impresora.Edicion = EntidadNegocio.General.EnumEstatus.Edicion.Actualizado
                             Select <DETALLE>
                                        <IIMPRESORAFISCAL><%= _Impresora.IImpresoraFiscal %></IIMPRESORAFISCAL>
                                        <IIMPRESORA><%= _Impresora.IImpresora %></IIMPRESORA>
                                        <VPUERTO><%= _Impresora.Puerto %></VPUERTO>
                                        <VSERIAL><%= _Impresora.Serial %></VSERIAL>
                                        <BIGTF><%= _Impresora.BIGTF %></BIGTF>
                                        <ICAJA><%= _Impresora.ICaja %></ICAJA>
                                    </DETALLE> %>
                           </MAESTRO>
            Else
                ' An empty list still produces one DETALLE whose child elements are all blank, so
                ' the XML always carries the same element names.
                Return <MAESTRO>
                               <DETALLE>
                                   <IIMPRESORAFISCAL></IIMPRESORAFISCAL>
                                   <IIMPRESORA></IIMPRESORA>
                                   <VPUERTO></VPUERTO>
                                   <VSERIAL></VSERIAL>
                                   <BIGTF></BIGTF>
                                   <ICAJA></ICAJA>
                               </DETALLE>
                           </MAESTRO>
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
