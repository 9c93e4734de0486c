' Controller for deposits that wraps an AdDeposito data adapter, creating a new adapter in each
' call and dropping it when done. Reads pass through and rethrow errors. Saving and deleting ask
' the user to confirm and turn any exception into an error dialog and a False result. Deletion is
' sent through the adapter's Guardar, told apart only by the state flags set on the deposit.
Imports EntidadNegocio.FMS
Imports Dato.FMS
Imports EntidadNegocio
Imports System.Windows.Forms
Imports EntidadNegocio.General
Public Class CtrlDeposito

#Region "Metodos-Públicos"
    Public Function ObtenerDepositos() As List(Of Deposito)
        Dim result As New List(Of Deposito)
        Dim _adDeposito As New AdDeposito
        Try
            result = _adDeposito.ObtenerDepositos
        Catch ex As Exception
            Throw ex
        End Try
        Return result
    End Function

    Public Function ObtenerItems(texto As String, _buscarPor As EnumBuscarPor.Deposito) As List(Of Deposito)
        Dim result As New List(Of Deposito)
        Dim _adDeposito As New AdDeposito
        Try
            ' Search text and the search-by option are forwarded unchanged to the adapter's
            ' search.
            result = _adDeposito.ObtenerItems(texto, _buscarPor)
        Catch ex As Exception
            Throw ex
        Finally
            _adDeposito = Nothing
        End Try
        Return result
    End Function

    Public Function Guardar(_Deposito As Deposito, _listdetalle As List(Of DetalleDeposito)) As Boolean
        Dim status As Boolean = False
        Dim _adDeposito As New AdDeposito
        Try
            If MessageBox.Show("¿Está seguro de guardar la información?", "Guardar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                status = _adDeposito.Guardar(_Deposito, _listdetalle)
            End If
            Return status
        Catch ex As Exception
            ' Errors are shown here rather than rethrown, so the caller only sees False, the same
            ' as when the user declines.
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            _adDeposito = Nothing
        End Try
    End Function

    Public Function Eliminar(_Deposito As Deposito, _listdetalle As List(Of DetalleDeposito)) As Boolean
        Dim status As Boolean = False
        Dim _adDeposito As New AdDeposito
        Try
            ' The deposit is marked Pendiente and Eliminar before the prompt, so the caller's
            ' object keeps these values even if the user answers No.
            _Deposito.Estatus = EnumEstatus.EstadoDeposito.Pendiente
            _Deposito.Edicion = EnumEstatus.Edicion.Eliminar
            If MessageBox.Show("¿Está seguro de eliminar la información?", "Eliminar información", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                status = _adDeposito.Guardar(_Deposito, _listdetalle)
            End If
            Return status
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Guardar información", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return False
        Finally
            _adDeposito = Nothing
        End Try
    End Function
#End Region

End Class
