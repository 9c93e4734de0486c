Imports System.Windows.Forms
Imports Dato.MMS
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Public Class CtrlFabricante

    Private _adFabricante As New AdFabricante

    Public Function ObtenerItems() As List(Of Fabricante)
        Try
            Return _adFabricante.ObtenerItems
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItems(ByVal texto As String, ByVal _buscarPor As EntidadNegocio.General.EnumBuscarPor.Fabricante) As List(Of Fabricante)
        Try
            Return _adFabricante.ObtenerItems(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItem(codFabricante) As Fabricante
        Try
            Return _adFabricante.ObtenerItem(codFabricante)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItemId(idFabricante) As Fabricante
        Try
            Return _adFabricante.ObtenerItem(idFabricante)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns True or throws, and the message says which rule failed.
    ''' </summary>
    Public Function FabricantesValidos(_fabricantes As List(Of Fabricante)) As Boolean
        Dim estatus As Boolean = True
        ' Null or empty Descripcion is rejected first, because the grouping below calls ToUpper on
        ' it and would fail on Nothing.
        If _fabricantes.Where(Function(f) String.IsNullOrEmpty(f.Descripcion)) _
                      .Select(Function(f) f.Codigo) _
                      .Count > 0 Then 'Valida que haya datos incompletos, solamente se valida un dato porque si el programador
            'salvaguardo el dato, significa que el dato es requerido y el usuario debió introducirlo

            'además de validar los datos incompletos debe asegurar que posteriormente después de grabar el primer renglón no
            'haya valores repetidos, esto se hace para impedir que el usuario meta dos o más datos iguales
            Throw New Exception("Existen datos o registros con información incompleta")
        End If

        'primero filtro la lista, para obviar aquellos datos que ya estaba inactivos
        'esto es importante porque el usuario puede meter datos repetidos si estos no están activos
        'agrupo los elementos que tengan la misma descripción, se consideran datos repetidos
        'solo los activos importan aquí porque los datos ya inactivos pueden volver a introducirse y estén repetidos
        Dim listaFabV = _fabricantes.FindAll(Function(x) x.Estatus = EnumEstatus.Registro.Activo) _
                                    .GroupBy(Function(g) g.Descripcion.ToUpper) _
                                    .Where(Function(w) w.Count > 1) _
                                    .ToList
        ' Only active rows count as duplicates, and case is ignored. Active "Acme" and "ACME"
        ' throw, while an active and an inactive "Acme" pass.
        If listaFabV.Count > 0 Then
            Throw New Exception("Existen registros con datos repetidos")
        End If
        Return True
    End Function

    ''' <summary>
    ''' The count includes the entry itself, so True needs at least two active rows with that
    ''' description, ignoring case. No row may have a Nothing Descripcion.
    ''' </summary>
    Public Function DatoDuplicado(_fabricantes As List(Of Fabricante), descripcion As String) As Boolean
        If _fabricantes.FindAll(Function(f) f.Descripcion.ToUpper = descripcion.ToUpper And f.Estatus = EnumEstatus.Registro.Activo).Count > 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    'el siguiente método se usa cuando solamente puede ser modificado un registro por el operador
    'desde el punto de vista de la interface gráfica de usuario
    Public Function Guardar(_fabricantes As List(Of Fabricante)) As Boolean
        Try
            Dim result As Boolean
            result = False
            ' Rows with SinEstatus are dropped, so validation and the duplicate check only look at
            ' edited rows.
            Dim fabricantesFianles = _fabricantes.Where(Function(f) f.Edicion <> EnumEstatus.Edicion.SinEstatus) _
                                                    .Select(Function(f) f) _
                                                    .ToList
            'se ejecuta validación del proceso
            If FabricantesValidos(fabricantesFianles) = True Then
                ' With nothing edited it returns False without prompting the user.
                If fabricantesFianles.Count = 0 Then
                    result = False
                ElseIf fabricantesFianles.Count > 0 Then
                    ' If the user declines, result stays False and nothing is saved.
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        ' result reflects only the last item's save outcome.
                        For Each item In fabricantesFianles
                            'aquí solamente se para un elemento a la vez, pues el operador solamente puede grabar un elemento a la vez
                            result = _adFabricante.Guardar(item)
                        Next
                    End If
                Else
                    result = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                result = False
            End If
            Return result
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Same rules as Guardar, but all edited rows are sent to the data layer in a single XML call.
    ''' </summary>
    Public Function GuardarListaFabricantes(_listaFabricantes As List(Of Fabricante)) As Boolean
        Try
            Dim result As Boolean = False
            Dim fab = _listaFabricantes.Where(Function(f) f.Edicion <> EnumEstatus.Edicion.SinEstatus) _
                                        .Select(Function(f) f).ToList 'Llena la lista solo con fabricantes a modificar ya que esta pantalla pemite modificar varios al mismo tiempo
            If FabricantesValidos(fab) = True Then
                If fab.Count = 0 Then
                    result = False
                ElseIf fab.Count > 0 Then
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        result = _adFabricante.GuardarListaFabricantes(ObtenerXml_Fabricantes(fab))
                    End If
                Else
                    result = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                result = False
            End If
            Return result
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds one FABRICANTE element per row. It returns Nothing for an empty list, and callers
    ''' avoid that by checking Count first.
    ''' </summary>
    Private Function ObtenerXml_Fabricantes(_listaFabricantes As List(Of Fabricante)) As XElement
        Try
            If _listaFabricantes.Count > 0 Then
                ' BACTIVO is 1 for Activo and 0 for any other status.
                Return <ACTFABRICANTE>
                           <%= From c In _listaFabricantes
                               Select <FABRICANTE>
                                          <IFABRICANTE><%= c.Id %></IFABRICANTE>
                                          <VDESCRIPCION><%= c.Descripcion %></VDESCRIPCION>
                                          <BACTIVO><%= IIf(c.Estatus = EnumEstatus.Registro.Activo, 1, 0) %></BACTIVO>
                                      </FABRICANTE>
                           %>
                       </ACTFABRICANTE>
            End If
            Return Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
