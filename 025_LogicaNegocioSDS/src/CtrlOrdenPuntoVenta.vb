' Reads OrdenPuntoVenta entries and saves an edited list by converting it into one MAESTRO/DETALLE
' XML element for Dato.SDS.AdOrdenPuntoVenta. The data-layer object is created once with the
' controller and reused, so one instance shares it across ObtenerItems and ActualizarOrdenPV.
Imports System.Xml.Linq

Public Class CtrlOrdenPuntoVenta

    Private _adOrdenPuntoVenta As New Dato.SDS.AdOrdenPuntoVenta


    Public Function ObtenerItems() As List(Of EntidadNegocio.SDS.OrdenPuntoVenta)
        Try
            Return _adOrdenPuntoVenta.ObtenerItems()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ActualizarOrdenPV(_listaOrdenPuntoVenta As List(Of EntidadNegocio.SDS.OrdenPuntoVenta)) As Boolean
        Try
            ' The whole list goes to the data layer as a single XML element in one call.
            Return _adOrdenPuntoVenta.ActualizarOrdenPV(ObtenerXml_ListaOrdenPuntoVenta(_listaOrdenPuntoVenta))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Function ObtenerXml_ListaOrdenPuntoVenta(_listaOrdenPuntoVenta As List(Of EntidadNegocio.SDS.OrdenPuntoVenta)) As XElement
        Try
            ' A Nothing list throws NullReferenceException at Count, and the Catch rethrows it.
            If _listaOrdenPuntoVenta.Count > 0 Then
                ' Each entry maps Id, Descripcion and Referencia to IORDENPV, VDESCRIPCIONPV and
                ' VCAMPO, in list order.
                Return New XElement("MAESTRO",
                                    From b In _listaOrdenPuntoVenta
                                    Select New XElement("DETALLE",
                                         New XElement("IORDENPV", b.Id),
                                         New XElement("VDESCRIPCIONPV", b.Descripcion),
                                         New XElement("VCAMPO", b.Referencia)
                                         )
                                    )
            Else            'Cuando la tabla esta vacia
                ' For an empty list, builds one DETALLE whose three children are all empty. The
                ' result then has the same shape as for a filled list: a MAESTRO with at least one
                ' DETALLE.
                Dim _DatoMaestro As New XElement(XName.Get("MAESTRO"))
                Dim _DatoDetalle As New XElement(XName.Get("DETALLE"))

                Dim _Dato As New XElement(XName.Get("IORDENPV"))
                _Dato.Add("")
                _DatoDetalle.Add(_Dato)

                _Dato = New XElement(XName.Get("VDESCRIPCIONPV"))
                _Dato.Add("")
                _DatoDetalle.Add(_Dato)

                _Dato = New XElement(XName.Get("VCAMPO"))
                _Dato.Add("")
                _DatoDetalle.Add(_Dato)

                _DatoMaestro.Add(_DatoDetalle)

                Return _DatoMaestro
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
