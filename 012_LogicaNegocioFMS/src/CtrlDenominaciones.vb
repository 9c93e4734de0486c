' Business-side controller for denomination records. Reads go straight to an AdDenominaciones data
' adapter. Saving filters a list down to edited rows, checks them for required values, asks the
' user to confirm in a dialog, then saves each row through the adapter. The adapter field is
' replaced on every read, so Guardar uses whichever instance was created last, or the one built
' with the controller.
Imports EntidadNegocio.FMS
Imports Dato.FMS
Imports System.Windows.Forms
Public Class CtrlDenominaciones
#Region "Atributos"
    ''' <summary>
    ''' Created with the controller so Guardar has an adapter even if no read has run first.
    ''' </summary>
    Private _adDenominacion As New AdDenominaciones
#End Region
#Region "Metodos-Privados"
    ''' <summary>
    ''' Counts rows with zero Orden, zero Factor or empty Descripcion, and any hit throws instead of
    ''' returning False. Callers therefore only ever see True or an exception.
    ''' </summary>
    Private Function Validar(_deno As List(Of Denominaciones)) As Boolean
        Dim nItemOrden = (From t In _deno
                          Where (t.Orden = 0)
                          Select t.Orden).Count
        Dim nFactor = (From t In _deno
                       Where (t.Factor = 0)
                       Select t.Factor).Count
        Dim nDescripcion = (From t In _deno
                            Where (t.Descripcion = "")
                            Select t.Descripcion).Count
        If nItemOrden > 0 Or nFactor > 0 Or nDescripcion > 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If
        Return True
    End Function
#End Region
#Region "Metodos-Públicos"
    Public Function ObtenerItems() As List(Of Denominaciones)
        Try
            _adDenominacion = New AdDenominaciones
            Return _adDenominacion.ObtenerItems
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function ObtenerItem(_id As Integer) As Denominaciones
        Try
            _adDenominacion = New AdDenominaciones
            Return _adDenominacion.ObtenerItem(_id)
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Function Guardar(ByRef _lista As List(Of Denominaciones)) As Boolean
        Try
            Dim estatus As Boolean = False
            ' Only rows whose edit state differs from Normal go on to validation and saving;
            ' untouched rows are skipped entirely.
            Dim elemento = (From P In _lista
                            Where P.Edicion <> EntidadNegocio.General.EnumEstatus.Edicion.Normal
                            Select P).ToList
            If Validar(elemento) Then
                ' With nothing edited the method returns False without showing the confirmation
                ' dialog.
                If elemento.Count = 0 Then
                    estatus = False
                ElseIf elemento.Count > 0 Then
                    If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        For Each item As Denominaciones In elemento
                            estatus = _adDenominacion.Guardar(item)
                        Next
                    End If
                Else
                    estatus = False
                    MessageBox.Show("Se produjo un error al guardar la información", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                estatus = False
            End If
            Return estatus
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

End Class
