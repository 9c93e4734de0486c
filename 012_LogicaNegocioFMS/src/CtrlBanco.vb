' Reads banks through AdBanco and saves those flagged as edited. GuardarBancos filters the edited
' rows, validates them with BancosValidos, asks for confirmation in a Windows Forms dialog, then
' saves each bank separately.
Imports System.Windows.Forms
Imports EntidadNegocio.FMS
Imports Dato.FMS

Public Class CtrlBanco
    Private _adBanco As AdBanco

    Public Sub New()
        _adBanco = New AdBanco
    End Sub

    Public Function ObtenerItems() As List(Of Banco)
        Try
            Return _adBanco.ObtenerItems()
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItem(id As Integer) As Banco
        Try
            Return _adBanco.ObtenerItem(id)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' A single bank with a null or empty Codigo or Descripcion raises the exception; an empty list
    ''' passes.
    ''' </summary>
    Public Function BancosValidos(_bancos As List(Of Banco)) As Boolean
        Dim valido As Boolean = True

        If _bancos.Where(Function(b) String.IsNullOrEmpty(b.Codigo) Or String.IsNullOrEmpty(b.Descripcion)).Select(Function(b) b.Descripcion).Count > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If

        Return True
    End Function

    ''' <summary>
    ''' Case is ignored and the checked bank counts itself: with codes "ab" and "AB" in the list,
    ''' checking "Ab" finds 2 matches and returns True.
    ''' </summary>
    Public Function DatoDuplicado(_bancos As List(Of Banco), codigo As String) As Boolean
        If _bancos.FindAll(Function(b) b.Codigo.ToUpper = codigo.ToUpper).Count > 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Public Function GuardarBancos(_bancos As List(Of Banco)) As Boolean
        Try
            Dim b As Boolean = False
            ' Unedited banks are neither validated nor saved.
            Dim itemsGuardar As List(Of Banco) = _bancos.Where(Function(ti) ti.Edicion).Select(Function(ti) ti).ToList()

            If BancosValidos(itemsGuardar) Then
                ' With nothing edited, False is returned without showing the prompt.
                If itemsGuardar.Count = 0 Then
                    b = False
                ElseIf itemsGuardar.Count > 0 Then
                    ' Answering No leaves b False, the same result as an empty selection.
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        b = True
                        ' Since the save call sits left of AndAlso, later banks are still saved
                        ' after an earlier one fails.
                        For Each _banco As Banco In itemsGuardar
                            ' Each bank is saved on its own call; the returned value is True
                            ' only when every call succeeds.
                            b = _adBanco.Guardar(_banco) AndAlso b
                        Next

                    End If
                Else
                    b = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                b = False
            End If

            Return b

        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
