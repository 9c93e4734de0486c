' Coordinates warehouse records between the UI and the AdAlmacen data layer. Read methods pass
' straight through to AdAlmacen. The save methods first keep only entries whose Edicion is not
' Normal, validate them, and ask the user through a Windows Forms dialog before writing. Guardar
' writes the edited entries one call at a time, whereas GuardarListaAlmacenes packs them into one
' XML element via ObtenerXml_Almacenes and sends it in a single call. Validation reports failure
' by throwing, so callers must handle exceptions from both save paths.
Imports System.Windows.Forms
Imports Dato.MMS
Imports EntidadNegocio.MMS

Public Class CtrlAlmacen
    ''' <summary>
    ''' Shared data-access object used by every query and save method in this class.
    ''' </summary>
    Dim _adAlmacen As New AdAlmacen
    Private WithEvents _almacen As New EntidadNegocio.MMS.Almacen

#Region "Consultar"
    Public Function ObtenerItemsTipo(ByVal A As Integer) As List(Of EntidadNegocio.MMS.Almacen)
        Try
            Return _adAlmacen.ObtenerItemsTipo(A)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItems() As List(Of EntidadNegocio.MMS.Almacen)
        Try
            Return _adAlmacen.ObtenerItems()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItem(ByVal id As Integer) As EntidadNegocio.MMS.Almacen
        Try
            Return _adAlmacen.ObtenerItem(id)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

#Region "Guardar"
    ''' <summary>
    ''' Either returns True or throws with a user-facing message; it never returns False.
    ''' </summary>
    Public Function AlmacenesValidos(ByVal _lstAlmacenes As List(Of EntidadNegocio.MMS.Almacen)) As Boolean
        Dim flag As Boolean = True
        'REGISTROS INCOMPLETOS
        If (From a As EntidadNegocio.MMS.Almacen In _lstAlmacenes
            Where String.IsNullOrEmpty(a.Descripcion)
            Select a.Descripcion).Count > 0 Then
            ' The blank-description check covers every entry passed in, inactive ones included.
            Throw New Exception("Existen datos o registros con información incompleta")
        End If
        'REGISTROS DUPLICADOS
        If _lstAlmacenes.FindAll(Function(x) x.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo) _
            .GroupBy(Function(g) g.Descripcion.ToUpper()) _
            .Where(Function(w) w.Count() > 1).ToList.Count > 0 Then
            ' Duplicates are counted only among active entries and compared case-insensitively:
            ' active "A1" and "a1" raise this error, while an inactive copy of either does not.
            Throw New Exception("Existen registros con datos repetidos")
        End If
        Return True
    End Function
    ''' <summary>
    ''' Returns True only when more than one active entry matches the description ignoring case, so
    ''' a single match counts as unique. Every description in the list and the argument must be
    ''' non-null, since ToUpper is called on each.
    ''' </summary>
    Public Function DatoDuplicado(ByVal _lstAlmacenes As List(Of EntidadNegocio.MMS.Almacen), ByVal descripcion As String) As Boolean
        If _lstAlmacenes.FindAll(Function(f) f.Descripcion.ToUpper = descripcion.ToUpper And f.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo).Count > 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns False without prompting when no entry has been edited, and False when the user
    ''' answers No. Otherwise it returns the result of the last item's save, because each loop pass
    ''' overwrites the flag.
    ''' </summary>
    Public Function Guardar(ByVal _lstAlmacenes As List(Of EntidadNegocio.MMS.Almacen)) As Boolean
        Try
            Dim _flag As Boolean = False
            '*** VALIDAR DATOS ANTES DE GUARDAR Y TAMBIEN DE CONVERTIR ***
            Dim _listaAGuardar As List(Of EntidadNegocio.MMS.Almacen) = (From a In _lstAlmacenes
                Where a.Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Normal
                Select a).ToList
            If AlmacenesValidos(_listaAGuardar) = True Then
                If _listaAGuardar.Count = 0 Then
                    _flag = False
                ElseIf _listaAGuardar.Count > 0 Then
                    '*** GUARDAR INFORMACION ***
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        'ADMINISTRADOR.GUARDAR
                        For Each item In _listaAGuardar
                            ' Items are saved in list order with one data-layer call each; an
                            ' exception from any call propagates and ends the loop.
                            _flag = _adAlmacen.Guardar(item)
                        Next
                    Else

                    End If
                Else
                    _flag = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                _flag = False
            End If

            Return _flag
        Catch ex As Exception
            Throw ex
        End Try
    End Function



    ''' <summary>
    ''' Applies the same filtering, validation and confirmation as Guardar, but sends the edited
    ''' entries to the data layer as one XML element in a single call and returns that call's result
    ''' directly.
    ''' </summary>
    Public Function GuardarListaAlmacenes(ByVal _lstAlmacenes As List(Of EntidadNegocio.MMS.Almacen)) As Boolean
        Try
            Dim _flag As Boolean = False
            '*** VALIDAR DATOS ANTES DE GUARDAR Y TAMBIEN DE CONVERTIR ***
            Dim _listaAGuardar As List(Of EntidadNegocio.MMS.Almacen) = (From a In _lstAlmacenes
                Where a.Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Normal
                Select a).ToList
            If AlmacenesValidos(_listaAGuardar) = True Then
                If _listaAGuardar.Count = 0 Then
                    _flag = False
                ElseIf _listaAGuardar.Count > 0 Then
                    '*** GUARDAR INFORMACION ***
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        'ADMINISTRADOR.GUARDAR
                        _flag = _adAlmacen.GuardarListaAlmacenes(ObtenerXml_Almacenes(_listaAGuardar))
                    Else

                    End If
                Else
                    _flag = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                _flag = False
            End If

            Return _flag
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Builds an ACTALMACEN root with one ALMACEN child per entry, writing the flags as 1 or 0. For
    ''' example, an active entry with Ventas True and Consignacion False gives BVENTA 1, BCONSIGNADO
    ''' 0, BACTIVO 1. An empty list yields Nothing, which GuardarListaAlmacenes never passes on
    ''' because it calls this only when the list has items.
    ''' </summary>
    Private Function ObtenerXml_Almacenes(ByVal _listaAlmacenes As List(Of EntidadNegocio.MMS.Almacen)) As System.Xml.Linq.XElement
        Try
            '*** GENERAR ARCHIVO XML ***
            If _listaAlmacenes.Count > 0 Then
                Return New XElement("ACTALMACEN", From b In _listaAlmacenes
                                       Select New XElement("ALMACEN", New XElement("IALMACEN", b.Id), _
                                                           New XElement("VDESCRIPCION", b.Descripcion), _
                                                           New XElement("BVENTA", IIf(b.Ventas = True, 1, 0)), _
                                                           New XElement("BCONSIGNADO", IIf(b.Consignacion = True, 1, 0)), _
                                                           New XElement("BACTIVO", IIf(b.Estatus = EntidadNegocio.General.EnumEstatus.Registro.Activo, 1, 0))))
            Else
                Return Nothing
            End If
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

End Class
