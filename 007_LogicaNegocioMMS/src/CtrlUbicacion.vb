' Business logic for storage locations: reads go straight to one shared AdUbicacion data-access
' object, and the other methods filter, validate and save lists of Ubicacion rows. Both save paths
' follow the same order. They keep only rows whose Edicion is not Ninguno and check them with
' UbicacionesValidos, which throws on incomplete data. They then ask the user to confirm in a
' Yes/No dialog. Edited rows go to the data layer either one at a time or as a single XML batch
' built by ObtenerXml_Ubicacion.
Imports System.Xml.Linq
Imports System.Windows.Forms
Imports Dato.MMS
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Public Class CtrlUbicacion
    ''' <summary>
    ''' The single data-access instance that every data-reading and saving method in this class
    ''' delegates to.
    ''' </summary>
    Dim _adUbicacion As New AdUbicacion()
    Dim WithEvents _Ubicacion As New Ubicacion


    ''' <summary>
    ''' The search text and the search mode in _buscarPor are passed to the data layer unchanged.
    ''' </summary>
    Public Function ObtenerItems(ByVal texto As String, ByVal _buscarPor As EnumBuscarPor.Ubicacion) As List(Of Ubicacion)
        Try
            Return _adUbicacion.ObtenerItems(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItems() As List(Of Ubicacion)
        Try
            Return _adUbicacion.ObtenerItems()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItem(ByVal id As Integer) As Ubicacion
        Try
            Return _adUbicacion.ObtenerItem(id)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItemsPorTipoAlmacen(ByVal _lstUbicaciones As List(Of Ubicacion),
                                        ByVal _lstAlmacenes As List(Of Almacen)) As List(Of Ubicacion)
        Try
            ' This query is deferred, so Contains below runs it again for each location tested.
            ' Example: warehouse 1 is promotional and warehouse 2 is not, so a location with
            ' IdAlmacen 2 is dropped.
            Dim _idAlmacenes = From a In _lstAlmacenes
                               Where a.TipoAlmacen = EnumTipos.TipoAlmacen.Promocional
                               Select a.Id
            ' Locations of every promotional warehouse are kept. With no promotional warehouse the
            ' list is empty.
            Return (From u In _lstUbicaciones
                   Where _idAlmacenes.Contains(u.IdAlmacen)
                   Select u).ToList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Never returns False. A row with a null or empty description, or an IdAlmacen below 1 such as
    ''' 0, raises an Exception with the message below, so callers get either True or that exception.
    ''' </summary>
    Public Function UbicacionesValidos(ByVal _lstUbicaciones As List(Of Ubicacion)) As Boolean
        If (From u In _lstUbicaciones
            Where (String.IsNullOrEmpty(u.Descripcion)) Or u.IdAlmacen < 1 Select u.Descripcion).Count > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Matches active rows by description, ignoring case through ToUpper, so "Rack A" and "RACK A"
    ''' match. Only more than one match counts as a duplicate, so a single match, such as the row
    ''' itself when it is in the list, returns False.
    ''' </summary>
    Public Function DatoDuplicado(ByVal _lstUbicaciones As List(Of Ubicacion), ByVal Descripcion As String) As Boolean
        Dim _lista As List(Of Ubicacion)
        _lista = _lstUbicaciones.FindAll(Function(u) u.Descripcion.ToUpper = Descripcion.ToUpper _
                            And u.Estatus = EnumEstatus.Registro.Activo)
        If _lista.Count > 1 Then
            Return True
        End If
        Return False
    End Function

    Public Function GuardarUbicaciones(ByVal _lstUbicaciones As List(Of Ubicacion)) As Boolean
        Dim _return = False
        Try
            _return = False
            ' Rows left at Ninguno are neither validated nor saved. When no row is edited, the
            ' method returns False without showing the dialog.
            Dim _lst = (From c In _lstUbicaciones Where c.Edicion <> EntidadNegocio.General.EnumEdicion.Ninguno Select c).ToList
            If UbicacionesValidos(_lst) = True Then
                If _lst.Count = 0 Then
                    _return = False
                ElseIf _lst.Count > 0 Then
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información",
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Question) =
                            Windows.Forms.DialogResult.Yes Then
                        ' Each row is saved with its own call, so the returned value reflects only
                        ' the last Guardar result. Answering No leaves the result False.
                        For Each item In _lst
                            _return = _adUbicacion.Guardar(item)
                        Next
                    End If
                Else
                    _return = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                _return = False
            End If
            Return _return
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GuardarListaUbicaciones(ByVal _lstUbicaciones As List(Of Ubicacion)) As Boolean
        Dim _return = False
        Try
            _return = False
            Dim _lst = (From c In _lstUbicaciones Where c.Edicion <> EntidadNegocio.General.EnumEdicion.Ninguno Select c).ToList
            If UbicacionesValidos(_lst) = True Then
                If _lst.Count = 0 Then
                    _return = False
                ElseIf _lst.Count > 0 Then
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información",
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Question) =
                            Windows.Forms.DialogResult.Yes Then
                        ' The whole edited set is sent in one call. _lst is non-empty on this
                        ' path, so the XML passed here is never Nothing.
                        _return = _adUbicacion.GuardarListaUbicaciones(ObtenerXml_Ubicacion(_lst))
                    End If
                Else
                    _return = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error",
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                _return = False
            End If
            Return _return
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds an ACTUBICACION root with one UBICACION child per location, holding its Id, warehouse
    ''' id, description and BACTIVO, which is 1 for Activo and 0 for any other status. An empty list
    ''' yields Nothing.
    ''' </summary>
    Private Function ObtenerXml_Ubicacion(ByVal _listaUbicacion As List(Of Ubicacion)) As XElement
        Try
            If _listaUbicacion.Count > 0 Then
                Return <ACTUBICACION>
                           <%= From b In _listaUbicacion
                               Select
                                   <UBICACION>
                                       <IUBICACION><%= b.Id %></IUBICACION>
                                       <IALMACEN><%= b.IdAlmacen %></IALMACEN>
                                       <VDESCRIPCION><%= b.Descripcion %></VDESCRIPCION>
                                       <BACTIVO><%= IIf(b.Estatus = EnumEstatus.Registro.Activo, 1, 0) %></BACTIVO>
                                   </UBICACION>
                           %>
                       </ACTUBICACION>
            End If
            Return Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the data layer's string for the given location id without change.
    ''' </summary>
    Public Function UbicacionExistencia(ByVal idUbicacion As Integer) As String
        Try
            Return _adUbicacion.UbicacionExistencia(idUbicacion)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
