' Controller for expense entries stored as treasury headers. Guardar checks required fields, asks
' for confirmation and saves through a fresh AdTesoreria adapter, showing any error in a dialog
' and returning False. The two read methods forward a string key to the adapter and rethrow
' errors.
Imports EntidadNegocio.FMS
Imports Dato.FMS
Imports System.Windows.Forms
Public Class CtrlGasto

#Region "Métodos-Privados"
    ''' <summary>
    ''' Each failed check throws the same message, so a zero Tipo Id, a zero Monto or a FechaPase
    ''' that IsDate cannot read all look identical in Guardar's error dialog.
    ''' </summary>
    Private Function GastoValido(_gasto As TesoreriaCab) As Boolean
        If _gasto.Tipo.Id = 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If
        If _gasto.Monto = 0 Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If
        If IsDate(_gasto.FechaPase) = False Then
            Throw New Exception("Existen datos o registros con información incompleta")
        End If
        Return True
    End Function
#End Region

#Region "Métodos-Públicos"
    Public Function Guardar(_gasto As TesoreriaCab) As Boolean
        Dim result As Boolean = False
        Dim adMovimento As New AdTesoreria
        Try
            If GastoValido(_gasto) Then
                If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                    result = adMovimento.Guardar(_gasto)
                End If
            End If
            ' False here means either the user declined or the adapter returned False.
            Return result
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            adMovimento = Nothing
        End Try
    End Function
    Public Function ObtenerItem(_valor As String) As TesoreriaCab
        Dim adMovimento As New AdTesoreria
        Try
            Return adMovimento.ObtenerItem(_valor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    Public Function ObtenerItems(_valor As String) As List(Of TesoreriaCab)
        Dim adMovimento As New AdTesoreria
        Try
            Return adMovimento.ObtenerItems(_valor)
        Catch ex As Exception
            Throw ex
        End Try
    End Function
#End Region

End Class
