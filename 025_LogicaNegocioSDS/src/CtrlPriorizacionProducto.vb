' Reads the PriorizacionProducto list and saves an edited one by turning it into a MAESTRO/DETALLE
' XML element for Dato.SDS.AdPriorizacionProducto. One data-layer object lives in a field for the
' life of the controller and serves both public calls.
Imports System.Xml.Linq

Public Class CtrlPriorizacionProducto

    Private _adPriorizacionProducto As New Dato.SDS.AdPriorizacionProducto


    Public Function ObtenerPriorizacionProductos() As List(Of EntidadNegocio.General.PriorizacionProducto)
        Try
            Return _adPriorizacionProducto.ObtenerPriorizacionProductos()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ActualizarPriorizacionProducto(_listaPriorizacion As List(Of EntidadNegocio.General.PriorizacionProducto)) As Boolean
        Try
            Return _adPriorizacionProducto.ActualizarPriorizacionProducto(ObtenerXml_ListaPriorizacionProducto(_listaPriorizacion))
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Function ObtenerXml_ListaPriorizacionProducto(_listaPriorizacion As List(Of EntidadNegocio.General.PriorizacionProducto)) As XElement
        Try
            ' A Nothing list throws at Count before any XML is built, and the Catch rethrows it.
            If _listaPriorizacion.Count > 0 Then
                ' Each entry becomes a DETALLE with IPRODUCTO from Codigo and IPRIORIDAD from
                ' Prioridad, in list order. For example, Codigo 15 with Prioridad 2 gives
                ' IPRODUCTO 15 and IPRIORIDAD 2.
                Return New XElement("MAESTRO",
                                    From b In _listaPriorizacion
                                    Select New XElement("DETALLE",
                                         New XElement("IPRODUCTO", b.Codigo),
                                         New XElement("IPRIORIDAD", b.Prioridad)
                                         )
                                    )
            Else            'Cuando la tabla esta vacia
                ' With no entries, a single DETALLE with empty IPRODUCTO and IPRIORIDAD is sent
                ' instead, so the XML always holds at least one DETALLE row.
                Dim _DatoMaestro As New XElement(XName.Get("MAESTRO"))
                Dim _DatoDetalle As New XElement(XName.Get("DETALLE"))

                Dim _Dato As New XElement(XName.Get("IPRODUCTO"))
                _Dato.Add("")
                _DatoDetalle.Add(_Dato)

                _Dato = New XElement(XName.Get("IPRIORIDAD"))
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
