' Passes category queries and saves to the AdCategoria data layer, converting a list of categories
' into one MAESTROS XML element before a bulk save. Single saves send the entity itself, while
' GuardarCategorias always sends XML, even for an empty list.
Imports Dato.MMS
Imports EntidadNegocio.MMS

Public Class CtrlCategoria
    Dim _adCategoria As New AdCategoria
    Private WithEvents _categoria As EntidadNegocio.MMS.Categoria
    Dim _lista As New List(Of EntidadNegocio.MMS.Categoria)
    Private _idCatePadre As Integer

    Public Function ObtenerItems() As List(Of EntidadNegocio.MMS.Categoria)
        Try
            Return _adCategoria.ObtenerItems()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Filtered query; the text and the search mode are forwarded unchanged to the data layer.
    ''' </summary>
    Public Function ObtenerItems(ByVal texto As String, ByVal _buscarPor As EntidadNegocio.General.EnumBuscarPor.Categoria) As List(Of EntidadNegocio.MMS.Categoria)
        Try
            Return _adCategoria.ObtenerItems(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function GuardarCategoria(ByVal _item As EntidadNegocio.MMS.Categoria) As Boolean
        Try
            Return _adCategoria.GuardarCategoria(_item)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function GuardarCategorias(ByVal _listaCategoria As List(Of EntidadNegocio.MMS.Categoria)) As Boolean
        Try
            Return _adCategoria.GuardarCategorias(CrearXmlCategoria(_listaCategoria))
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Each category becomes a DETALLE element holding its id, description, parent id and an active
    ''' flag written as true or false, unlike the 1/0 flags used for warehouses in CtrlAlmacen.
    ''' </summary>
    Private Function CrearXmlCategoria(ByVal _listaCategoria As List(Of EntidadNegocio.MMS.Categoria)) As XElement
        Try
            If _listaCategoria.Count > 0 Then
                Return New XElement("MAESTROS", From b In _listaCategoria
                                       Select New XElement("DETALLE", New XElement("ICLASE", b.Id),
                                                                           New XElement("VDESCRIPCION", b.Descripcion),
                                                                           New XElement("BACTIVO", IIf(b.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo, True, False)),
                                                                           New XElement("IPADRE", b.IdPadre)))
            Else
                'Si la lista esta vacia creo un documento con el padre solo para enviar como parametro y que no de error
                Dim doc As New XElement("MAESTROS")
                ' The placeholder keeps the same four child elements as a real row, each with
                ' empty text, so the element shape matches the non-empty case.
                Dim detalle As New XElement("DETALLE")
                Dim _iClase As New XElement("ICLASE")
                _iClase.Add("")
                detalle.Add(_iClase)
                Dim _vDescripcion As New XElement("VDESCRIPCION")
                _vDescripcion.Add("")
                detalle.Add(_vDescripcion)
                Dim _bActivo As New XElement("BACTIVO")
                _bActivo.Add("")
                detalle.Add(_bActivo)
                Dim _iPadre As New XElement("IPADRE")
                _iPadre.Add("")
                detalle.Add(_iPadre)
                doc.Add(detalle)
                Return doc
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
