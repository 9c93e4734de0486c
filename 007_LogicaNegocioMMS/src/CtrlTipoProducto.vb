' Manages product types by passing reads to the data-access object held in _adTipo and by
' validating and saving a grid's edited rows. Both save methods keep only rows whose Edicion is
' not Normal and validate them with TiposValidos. That check returns True or throws, so an invalid
' list reaches the caller as an exception. After the user confirms, GuardarTipos saves row by row,
' while GuardarListaTipos sends every row at once as XML built by ObtenerXml_Tipos. Other
' exceptions are passed to the caller.
Imports EntidadNegocio.General
Imports EntidadNegocio.MMS
Imports System.Windows.Forms
Public Class CtrlTipoProducto
    ''' <summary>
    ''' Single data-access instance shared by every read and save in this controller.
    ''' </summary>
    Private _adTipo As New Dato.MMS.AdTipoProducto

#Region "--MÈTODOS PÙBLICOS--"
    Public Function ObtenerItems() As List(Of TipoProducto)
        Try
            Return _adTipo.ObtenerItems()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Filtered search; the text and the field it is matched against are passed straight to the
    ''' data layer.
    ''' </summary>
    Public Function ObtenerItems(ByVal texto As String,
                                 ByVal _buscarPor As EnumBuscarPor.TipoProducto) As List(Of TipoProducto)
        Try
            Return _adTipo.ObtenerItems(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItem(ByVal codTipo As String) As TipoProducto
        Try
            Return _adTipo.ObtenerItem(codTipo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

#Region "--MÈTODOS PRIVADOS--"

    ''' <summary>
    ''' 1) Verifica que los datos sean correctos (Descripciones incompletas)
    ''' 2) Verifica que no haya datos repetidos.     
    ''' </summary>
    Public Function TiposValidos(ByVal _tipos As List(Of TipoProducto)) As Boolean
        ' Any row with a null or empty description fails, whatever its status, inactive rows
        ' included.
        If _tipos.Where(Function(t) String.IsNullOrEmpty(t.Descripcion)).Select(Function(t) t).Count > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If

        ' Only active rows are grouped, on upper-cased descriptions, so active "Caja" and "CAJA"
        ' count as a repeat, while an inactive row may share a description.
        Dim agrupados = _tipos.FindAll(Function(x) x.Estatus = EnumEstatus.Registro.Activo) _
                              .GroupBy(Function(g) g.Descripcion.ToUpper()) _
                              .Where(Function(w) w.Count() > 1).ToList()

        If agrupados.Count > 0 Then
            Throw New Exception("Existen registros con datos repetidos")
        End If
        ' Reached only when neither check threw, so the function never returns False.
        TiposValidos = True
    End Function

    ''' <summary>
    ''' Verifica que no haya más de un registro con la misma descripción
    ''' </summary>
    Public Function DatoDuplicado(ByVal _tipos As List(Of TipoProducto), ByVal descripcion As String) As Boolean
        ' A count above one is required because the row being checked normally matches itself. One
        ' active "Caja" gives False, and two active rows "Caja" and "CAJA" give True.
        If _tipos.FindAll(Function(t) t.Descripcion.ToUpper() = descripcion.ToUpper() And t.Estatus = EnumEstatus.Registro.Activo).Count > 1 Then
            Return True
        End If
        Return False
    End Function

#End Region

#Region "--MÈTODOS PÙBLICOS--"

    Public Function GuardarTipos(ByVal _tipos As List(Of TipoProducto)) As Boolean
        Try
            Dim updated As Boolean = False
            Dim editValues As List(Of TipoProducto) = (From u In _tipos
                                                       Where u.Edicion <> EnumEstatus.Edicion.Normal
                                                       Select u).ToList()
            If TiposValidos(editValues) Then
                ' With no edited rows, nothing is shown or saved and False is returned.
                If editValues.Count = 0 Then
                    updated = False
                ElseIf editValues.Count > 0 Then
                    ' If the user answers No, updated stays False and nothing is written.
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        updated = True
                        ' Every row is attempted even after a failure, and the result is True only
                        ' if every Guardar call succeeded.
                        For Each itemTipo As TipoProducto In editValues
                            If Not _adTipo.Guardar(itemTipo) Then updated = False
                        Next
                    Else
                        'No se desea guardar
                    End If
                Else
                    updated = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                updated = False
            End If
            Return updated
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function GuardarListaTipos(ByVal _listaTipos As List(Of TipoProducto)) As Boolean
        Try
            Dim updated As Boolean = False
            Dim editValues As List(Of TipoProducto) = (From u In _listaTipos
                                                       Where u.Edicion <> EnumEstatus.Edicion.Normal
                                                       Select u).ToList()
            If TiposValidos(editValues) Then
                If editValues.Count = 0 Then
                    updated = False
                ElseIf editValues.Count > 0 Then
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        ' One data-layer call receives all edited rows, so success is reported for
                        ' the batch as a whole.
                        updated = _adTipo.GuardarListaTipos(ObtenerXml_Tipos(editValues))
                    Else
                        'No se desea guardar
                    End If
                Else
                    updated = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                updated = False
            End If
            Return updated
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

    Private Function ObtenerXml_Tipos(ByVal _listaTipos As List(Of TipoProducto)) As XElement
        Try
            If _listaTipos.Count > 0 Then
                ' Builds an ACTTIPO root with one TIPO child per row holding ITIPO, VDESCRIPCION
                ' and BACTIVO. For example, active row Id 5 "Caja" yields ITIPO 5, VDESCRIPCION
                ' Caja and BACTIVO 1. Inactive rows get BACTIVO 0.
                Return New XElement("ACTTIPO", From u In _listaTipos
                                             Select New XElement("TIPO",
                                                             New XElement("ITIPO", u.Id),
                                                             New XElement("VDESCRIPCION", u.Descripcion),
                                                             New XElement("BACTIVO", IIf(u.Estatus = EnumEstatus.Registro.Activo, 1, 0))))
            End If
            ' An empty list yields Nothing. GuardarListaTipos only calls this with at least one
            ' row.
            Return Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
