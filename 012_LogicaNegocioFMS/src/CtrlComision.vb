' Validates a commission header and saves it through AdComision after the user confirms, while the
' lookups pass straight through to the data layer. Guardar calls the private Validar first and
' throws on incomplete data, so callers must catch errors themselves.
Imports Dato.FMS
Imports System.Windows.Forms
Public Class CtrlComision

    ''' <summary>
    ''' A field equal to Nothing counts as missing. For a String this also catches an empty value,
    ''' because VB compares Nothing and "" as equal. All three fields are checked before the result
    ''' is returned.
    ''' </summary>
    Private Function Validar(_comision As EntidadNegocio.FMS.ComisionCab) As Boolean
        Dim _resultado As Boolean = True
        If _comision.Descripcion = Nothing Then
            _resultado = False
        End If

        If _comision.FechaDesde = Nothing Then
            _resultado = False
        End If

        If _comision.FechaHasta = Nothing Then
            _resultado = False
        End If
        Return _resultado
    End Function


    Public Function ObtenerItemsCab() As List(Of EntidadNegocio.FMS.ComisionCab)
        Dim c As New AdComision
        Try
            Return c.ObtenerItemsCab
        Catch ex As Exception
            Throw ex
        Finally
            c = Nothing
        End Try
    End Function
    Public Function ObtenerItems(texto As String, _buscarPor As EntidadNegocio.General.EnumBuscarPor.Comision) _
        As List(Of EntidadNegocio.FMS.ComisionCab)
        Dim c As New AdComision
        Try
            Return c.ObtenerItems(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        Finally
            c = Nothing
        End Try
    End Function


    Public Function Guardar(ByRef _comision As EntidadNegocio.FMS.ComisionCab) As Boolean
        Dim _resultado As Boolean
        Dim c As New AdComision
        Try
            Dim bValidaGuardar As Boolean = False
            Dim _titulo As String = ""
            If Validar(_comision) Then
                ' A detail with Valor 0 doesn't block saving. It only puts a warning in front of
                ' the confirmation text, giving 'Existen Comisiones Con Valor Cero ¿Está
                ' seguro...'.
                If _comision.Detalle.Where(Function(m) m.Valor = 0).ToList.Count > 0 Then
                    _titulo = "Existen Comisiones Con Valor Cero "
                End If
                If MessageBox.Show(_titulo & "¿Está seguro de guardar la información?", "Guardar información",
                                       MessageBoxButtons.YesNo, MessageBoxIcon.Question) = System.Windows.Forms.DialogResult.Yes Then

                    bValidaGuardar = c.GuardarCab(_comision)

                End If
            Else

                Throw New Exception("Existen datos o registros con información incompleta")

            End If
            ' Stays False when the user answers No, so False means not saved rather than failed.
            _resultado = bValidaGuardar

        Catch ex As Exception

            Throw ex
        End Try
        Return _resultado
    End Function


End Class
