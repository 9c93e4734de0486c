' Business-layer controller for PrincipioActivoDetalle records. Reads go straight to a data-access
' object, and a failed read is replaced by an ApplicationException whose message names the method
' that failed. Saving first keeps only the rows marked as edited and rejects the batch if any of
' them has an empty description. It then asks the user to confirm and saves the kept rows one at a
' time.
Imports System.Windows.Forms

Public Class CtrlPrincipioActivoDetalle

#Region "PRIVADOS"

    Private _adprincipioActivoDetalle As New Dato.MMS.AdPrincipioActivoDetalle
    Private WithEvents _principioActivoDetalle As EntidadNegocio.MMS.PrincipioActivoDetalle

#End Region

#Region "PUBLICOS"

    Public Function ObtenerItems() As List(Of EntidadNegocio.MMS.PrincipioActivoDetalle)
        Try
            Return _adprincipioActivoDetalle.ObtenerItems()
        Catch ex As Exception
            Throw New ApplicationException("ERROR EN: CtrlPrincipioActivoDetalle ObtenerItems")
        End Try
    End Function

    Public Function ObtenerItems(ByVal idPrincipios As String) As List(Of EntidadNegocio.MMS.PrincipioActivoDetalle)
        Try
            Return _adprincipioActivoDetalle.ObtenerItems(idPrincipios)
        Catch ex As Exception
            Throw New ApplicationException("ERROR EN: CtrlPrincipioActivoDetalle ObtenerItems(idPrincipios As String)")
        End Try
    End Function

    Public Function ObtenerItem(ByVal idPrincipioActivoDetalle As Integer) As EntidadNegocio.MMS.PrincipioActivoDetalle
        Try
            Return _adprincipioActivoDetalle.ObtenerItem(idPrincipioActivoDetalle)
        Catch ex As Exception
            Throw New ApplicationException("ERROR EN: CtrlPrincipioActivoDetalle ObtenerItems(ByVal idPrincipioActivoDetalle As Integer)")
        End Try
    End Function

    ''' <summary>
    ''' Throws instead of returning False when any row has an empty Descripcion, so the exception
    ''' leaves Guardar before the confirmation prompt; otherwise it returns True, including for an
    ''' empty list.
    ''' </summary>
    Private Function Validar(_prin As List(Of EntidadNegocio.MMS.PrincipioActivoDetalle)) As Boolean

        If _prin.Where(Function(p) p.Descripcion = "").Select(Function(p) p.Descripcion).Count > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If


        Return True
    End Function


    Public Function Guardar(ByRef _lista As List(Of EntidadNegocio.MMS.PrincipioActivoDetalle)) As Boolean
        Try
            Dim _return As Boolean = False
            ' Only rows whose Edicion is not Ninguno are validated and saved; rows left unchanged
            ' are skipped, so their descriptions are never checked.
            Dim _listasave As List(Of EntidadNegocio.MMS.PrincipioActivoDetalle) = (From P In _lista Where P.Edicion <> EntidadNegocio.General.EnumOpcionTabla.Ninguno Select P).ToList
            If Validar(_listasave) Then
                ' When no row was edited, the method returns False without showing the prompt.
                If _listasave.Count = 0 Then
                    _return = False
                ElseIf _listasave.Count > 0 Then
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                        _return = True
                        ' The save call sits to the left of AndAlso, so it runs for every row even
                        ' after an earlier row fails. A No answer skips the loop and leaves
                        ' _return False.
                        For Each item In _listasave
                            ' Rows are saved one at a time, and _return stays True only if every
                            ' row is saved.
                            _return = _adprincipioActivoDetalle.Guardar(item) AndAlso _return
                        Next
                    End If
                Else
                    _return = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If

            Return _return
        Catch ex As Exception
            Throw ex
        End Try
    End Function

#End Region

End Class
