' Validates and saves brands edited on screen. GuardarMarcas keeps only the records whose Edicion
' is not SinEstatus and checks that none of them lacks a description. It then asks the user to
' confirm in a message box and saves each record through AdMarca. The method returns False when
' nothing was edited or the user declines, and errors are rethrown to the caller.
Imports System.Windows.Forms
Imports Dato.MMS
Imports EntidadNegocio.MMS
Public Class CtrlMarca
    Private _adMarca As New AdMarca

    Public Function ObtenerItems() As List(Of Marca)
        Try
            Return _adMarca.ObtenerItems()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Function MarcasValidas(_marcas As List(Of Marca)) As Boolean
        ' Only a description that is Nothing counts as incomplete; an empty string passes this
        ' check.
        If _marcas.Where(Function(m) m.Descripcion Is Nothing) _
                      .Select(Function(m) m) _
                      .Count > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If
        Return True
    End Function


    Public Function GuardarMarcas(_marcas As List(Of Marca)) As Boolean
        Try
            Dim result As Boolean = False
            Dim marcasFinales As List(Of Marca) = _marcas.Where(Function(m) m.Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.SinEstatus) _
                                                    .Select(Function(m) m) _
                                                    .ToList
            'se ejecuta validación del proceso
            If MarcasValidas(marcasFinales) = True Then
                ' An empty list after filtering means nothing was edited, so no prompt is shown
                ' and False is returned.
                If marcasFinales.Count = 0 Then
                    result = False
                ElseIf marcasFinales.Count > 0 Then
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        ' Each brand is saved separately and result is overwritten on each pass.
                        ' If the saves return True, False, True, the method returns True.
                        For Each item As Marca In marcasFinales
                            'aquí solamente se para un elemento a la vez, pues el operador solamente puede grabar un elemento a la vez
                            result = _adMarca.GuardarMarca(item)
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
End Class
