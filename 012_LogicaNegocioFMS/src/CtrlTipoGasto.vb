' Handles expense-type attributes. Queries go through AdAtributo. Guardar keeps only the rows
' whose Edicion is not Normal, checks their descriptions, asks the user to confirm in a message
' box and then saves each row one at a time. The _adAtributo field is shared: each query replaces
' it with a new instance, and Guardar uses whichever instance the field holds at that moment.
Imports System.Windows.Forms
Imports Dato.General
Imports EntidadNegocio.General
Imports EntidadNegocio.RALBETO
Public Class CtrlTipoGasto
    Private _adAtributo As New AdAtributo

    ''' <summary>
    ''' Throws rather than returning False when any row has a blank description. VB string equality
    ''' treats Nothing as "", so rows with a missing description are rejected as well.
    ''' </summary>
    Private Function Validar(_tipo As List(Of Atributo)) As Boolean
        Dim DatosInvalidos = From t In _tipo Where t.Descripcion = ""
        Dim Resultado = (From t In DatosInvalidos Select t.Descripcion).Count
        If Resultado > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        Else
            Return True
        End If
    End Function

   
    Public Function ObtenerItems(_buscarpor As EnumTipos.TipoLista, _codnodo As String, _descnodo As String) As List(Of Atributo)
        Try
            _adAtributo = New AdAtributo
            Return _adAtributo.ObtenerAtributos(_buscarpor, _codnodo, _descnodo)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItem(ByVal codigo As String) As List(Of Atributo)
        Try
            _adAtributo = New AdAtributo
            ' Makes the same call as ObtenerItems, but with the list kind fixed at 41 and an empty
            ' description.
            Return _adAtributo.ObtenerAtributos(41, codigo, "")
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function Guardar(ByRef _lista As List(Of Atributo)) As Boolean
        Try
            Dim Respuesta = False
            Dim ListaGuardar = (From P In _lista Where P.Edicion <> EnumEstatus.Edicion.Normal Select P).ToList
            If Validar(ListaGuardar) Then
                If ListaGuardar.Count = 0 Then
                    Respuesta = False
                    ' Nothing was edited, so Exit Function returns the function's default value,
                    ' False.
                    Exit Function
                ElseIf ListaGuardar.Count > 0 Then
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        For Each t As Atributo In ListaGuardar
                            ' Respuesta is overwritten on each pass, so the returned value
                            ' reflects only the last row saved; a False from an earlier row is not
                            ' carried forward.
                            Respuesta = _adAtributo.Guardar(t)
                        Next
                    Else
                        Exit Function
                    End If
                Else
                    Respuesta = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Function
                End If
                
            Else
                Respuesta = False
            End If
            Return Respuesta
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
